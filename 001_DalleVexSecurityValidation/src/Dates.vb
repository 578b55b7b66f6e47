' Turns dates or date strings into ISO 8601 date text, using only shared helpers on a class that
' cannot be instantiated.
#Region " Imports section "

#End Region

Public Class Dates
       Public Const ISO8601DateFormatter As String = "yyyy-MM-dd"
       Public Const DateAndTimeFormatter As String = "yyyy-MM-dd HH:mm:ss"

	Private Sub New()
		''nothing
	End Sub

       ''' <summary>
       ''' Date.Parse uses the current culture, so which strings are accepted depends on it. Any
       ''' failure, including Nothing, is rethrown as DataValidationException with the original
       ''' string and the cause.
       ''' </summary>
       Public Shared Function FormatDate(ByVal Value As String) As String
           Try
               Return Date.Parse(Value).ToString(ISO8601DateFormatter)
           Catch ex As Exception
               Throw New DataValidationException(Value, "Błąd podczas formatowania łańcucha tekstowego: " & Value & " do formatu ISO8601.", ex)
           End Try

       End Function

       ''' <summary>
       ''' The time of day is dropped.
       ''' </summary>
       Public Shared Function FormatDate(ByVal Value As DateTime) As String
           Return Value.ToString(ISO8601DateFormatter)
       End Function
End Class
