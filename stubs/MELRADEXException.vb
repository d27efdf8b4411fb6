' Stand-in for the maker's base library MELRADEXStdBaseLib, which no registry serves.
' It holds only the members that NorriVik4 calls, each doing its work with .NET's own classes.
Imports System.Text

Namespace MELRADEXStdBaseLib
    ''' <summary>An exception with the maker's error number, weight, category and two application values.</summary>
    Public Class MELRADEXException
        Inherits Exception

        Private ReadOnly m_StackTrace As String

        Public Property ErrNumber As Integer
        Public Property EventSeverity As MELRADEXBase.EventSeverity
        Public Property EventCategory As MELRADEXBase.EventCategory
        Public Property AppValue1 As Short
        Public Property AppValue2 As Short

        Public Sub New(Base As MELRADEXBase, Message As String, ErrNumber As Integer)
            Me.New(Base, MELRADEXBase.EventSeverity.Error, MELRADEXBase.EventCategory.SystemError, Message, ErrNumber, Nothing, True, Nothing)
        End Sub

        ''' <summary>Wraps an exception: its message, inner exception and stack trace, and its number, weight,
        ''' category and values where it is a MELRADEXException.</summary>
        Public Sub New(Base As MELRADEXBase, Exception As Exception)
            MyBase.New(Exception.Message, Exception.InnerException)
            m_StackTrace = Exception.StackTrace
            Dim Source = TryCast(Exception, MELRADEXException)
            If Source IsNot Nothing Then
                ErrNumber = Source.ErrNumber
                EventSeverity = Source.EventSeverity
                EventCategory = Source.EventCategory
                AppValue1 = Source.AppValue1
                AppValue2 = Source.AppValue2
            End If
        End Sub

        Public Sub New(Base As MELRADEXBase, Severity As MELRADEXBase.EventSeverity, Category As MELRADEXBase.EventCategory,
                       Message As String, ErrNumber As Integer, StackTrace As String, LogIt As Boolean, InnerException As Exception)
            MyBase.New(Message, InnerException)
            Me.ErrNumber = ErrNumber
            EventSeverity = Severity
            EventCategory = Category
            m_StackTrace = StackTrace
            If LogIt AndAlso Base IsNot Nothing Then
                Base.cMELRADEXLog.InsertMsg($"MELRADEXException {Severity} {Category} ErrNumber={ErrNumber}: {Message}", True, True)
            End If
        End Sub

        Public Overrides ReadOnly Property StackTrace As String
            Get
                Return If(m_StackTrace, MyBase.StackTrace)
            End Get
        End Property

        ''' <summary>One line an exception down the inner chain, each but a MELRADEXException led by its type.</summary>
        Public Shared Function MELRADEX_ExceptionMessage(Exception As Exception) As String
            Dim sb As New StringBuilder(512)
            While Exception IsNot Nothing
                If sb.Length > 0 Then sb.Append(Environment.NewLine)
                If TypeOf Exception IsNot MELRADEXException Then sb.Append(Exception.GetType.FullName).Append(": ")
                sb.Append(Exception.Message)
                Exception = Exception.InnerException
            End While
            Return sb.ToString
        End Function
    End Class
End Namespace
