' Declares two validation exceptions, one for numbers and one for network data, that extend
' DataValidationException with a read-only Description string. Each constructor passes the
' message, inner exception or serialization data to the matching base constructor and then stores
' the description. The two classes have the same shape, so a change to one has to be copied to the
' other by hand to keep them alike.
Imports System.Runtime.Serialization

Public Class NumberValidationException
    Inherits DataValidationException

#Region " Private fields "
    ''' <summary>
    ''' Stays Nothing unless one of the three constructors that take a Description is used.
    ''' </summary>
    Private _Description As String
#End Region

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

    Public Sub New(ByVal DataToValidate As Object)
        MyBase.new(DataToValidate)
    End Sub

    ''' <summary>
    ''' Message and Description are both strings, so swapping them still compiles. Message goes to
    ''' the base Message, while Description only feeds this property.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String, Description As String)
        MyBase.New(DataToValidate, Message)
        _Description = Description
    End Sub

    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String, Description As String, ByVal innerException As Exception)
        MyBase.New(DataToValidate, Message, innerException)
        _Description = Description
    End Sub

    ''' <summary>
    ''' Description comes before info here, unlike in the other overloads. It is not read from info,
    ''' so after deserialization it holds only what the caller passes.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object, Description As String, ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(DataToValidate, info, context)
        _Description = Description
    End Sub

#End Region

#Region " Public properties "
    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

#End Region

End Class

Public Class NetworkValidationException
    Inherits DataValidationException

#Region " Private fields "
    ''' <summary>
    ''' Same rule as the number exception: Nothing unless a constructor that takes a Description is
    ''' used.
    ''' </summary>
    Private _Description As String
#End Region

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
    ''' With no message given, Message falls back to the framework default, as in the base class.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object)
        MyBase.new(DataToValidate)
    End Sub

    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String, Description As String)
        MyBase.New(DataToValidate, Message)
        _Description = Description
    End Sub

    Public Sub New(ByVal DataToValidate As Object, ByVal Message As String, Description As String, ByVal innerException As Exception)
        MyBase.New(DataToValidate, Message, innerException)
        _Description = Description
    End Sub

    ''' <summary>
    ''' Same argument order as the number exception's serialization overload: Description before
    ''' info.
    ''' </summary>
    Public Sub New(ByVal DataToValidate As Object, Description As String, ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(DataToValidate, info, context)
        _Description = Description
    End Sub

#End Region

#Region " Public properties "
    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

#End Region

End Class
