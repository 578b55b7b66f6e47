' Defines a base exception for failed validation that carries the rejected input along with the
' usual message and inner exception. Dates and the number and network exceptions build on it and
' pass the offending value through DataToValidate.
Imports System.Runtime.Serialization

Public Class DataValidationException
    Inherits Exception

    Private _DataToValidate As Object

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

    Public Sub New(ByVal Message As String, ByVal innerException As Exception)
        MyBase.New(Message, innerException)
    End Sub

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Only the value is stored here, and the base constructor runs without arguments, so Message
    ''' is the framework's default text.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object)
        _DataToValidate = DataToValidate
    End Sub

    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String)
        MyBase.New(Message)
        _DataToValidate = DataToValidate
    End Sub

    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String, ByVal innerException As Exception)
        MyBase.New(Message, innerException)
        _DataToValidate = DataToValidate
    End Sub

    ''' <summary>
    ''' The value comes from the caller and is not read from info, so a deserialized instance holds
    ''' only what is passed here.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object, ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        _DataToValidate = DataToValidate
    End Sub

#End Region

#Region " Public properties"
    Public ReadOnly Property DataToValidate() As Object
        Get
            Return _DataToValidate
        End Get
    End Property
#End Region
End Class
