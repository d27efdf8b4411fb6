' Carries an error's details as a serializable data contract and converts between that form and
' MELRADEXException. The constructors flatten a MELRADEXException, or any Exception first wrapped
' in one, into plain properties, and turn the inner exception into text. CreateMELRADEXException
' rebuilds an exception from those properties on the receiving side. ToString renders them as
' indented log text, and the shared MELRADEX_ExceptionDetailsMessage flattens a
' System.ServiceModel ExceptionDetail chain into one line per level.
Imports System.Runtime.Serialization
Imports System.Text

Imports MELRADEXStdBaseLib.MELRADEXBase
Imports MELRADEXStdBaseWLib.MELRADEXBaseW

Namespace NorriVik
    ''' <summary>
    ''' DataMember Order values fix the serialized member order, so renumbering or reusing them
    ''' changes the contract that peers built against the current order expect.
    ''' </summary>
    <DataContract>
    Public Class LicExceptionData

        <DataMember(Order:=1)> _
        Public Property ErrNumber As Integer

        <DataMember(Order:=2)> _
        Public Property Message As String

        <DataMember(Order:=3)> _
        Public Property StackTrace As String

        <DataMember(Order:=4)> _
        Public Property EventSeverity As EventSeverity

        <DataMember(Order:=5)> _
        Public Property EventCategory As EventCategory

        <DataMember(Order:=6)> _
        Public Property InnerExceptionText As String

        <DataMember(Order:=7)> _
        Public Property AppValue1 As Short

        <DataMember(Order:=8)> _
        Public Property AppValue2 As Short

        Public Overrides Function ToString() As String
            Return ToString(0)
        End Function

        ''' <summary>
        ''' Builds a header line, a Message line, an optional StackTrace line and the inner
        ''' exception text, and prefixes each with Indent spaces; a zero or negative Indent gives no
        ''' prefix.
        ''' </summary>
        Public Overloads Function ToString(ByVal Indent As Integer) As String
            Dim Lead As String = ""
            If Indent > 0 Then _
        Lead = New String(" "c, Indent)
            Dim ErrNum As String = ""
            ' Positive numbers are shown as they are and zero is left out. A negative ErrNumber is
            ' treated as a negated DLL error, so -1326 prints as DLLErrNumber=1326 0x52e followed
            ' by whatever DecodeAPIError returns for 1326.
            If ErrNumber > 0 Then
                ErrNum = ", ErrNumber=" + ErrNumber.ToString
            ElseIf ErrNumber < 0 Then
                ErrNum = String.Format(", DLLErrNumber={0} 0x{0:x} {1}", -ErrNumber, DecodeAPIError(-ErrNumber))
            End If
            ' Zero AppValues are left out; nonzero ones use n0, so 12345 prints with the current
            ' culture's group separator, for example 12,345.
            If AppValue1 <> 0 Then
                ErrNum += String.Format(", AppValue1={0:n0}", AppValue1)
            End If
            If AppValue2 <> 0 Then
                ErrNum += String.Format(", AppValue2={0:n0}", AppValue2)
            End If
            Dim Msg As String = String.Format(Lead + "MELRADEXExceptionData EventSeverity={0}, EventCategory={1}", EventSeverity.ToString, EventCategory.ToString) + ErrNum &
            Environment.NewLine + Lead + "Message=" + Message
            ' The stack trace is included only for severities ordered above Major in the
            ' EventSeverity enum.
            If EventSeverity > EventSeverity.Major Then Msg += Environment.NewLine + Lead +
        String.Format("StackTrace={0}", StackTrace)
            ' The lead is added after each line break inside the inner text, so every continuation
            ' line is indented like the rest.
            If Len(InnerExceptionText) > 0 Then _
        Msg += Environment.NewLine + Lead + Replace(InnerExceptionText, Environment.NewLine, Environment.NewLine + Lead)
            Return Msg
        End Function

        Public Shared Function MELRADEX_ExceptionDetailsMessage(ByVal ExceptionDet As System.ServiceModel.ExceptionDetail) As String
            Dim sb As New StringBuilder(512)
            Dim ExDetails As System.ServiceModel.ExceptionDetail = ExceptionDet
            While (ExDetails IsNot Nothing)
                If sb.Length > 0 Then sb.Append(Environment.NewLine)
                ' Walks the inner exception chain and writes one line per level. The type prefix
                ' is skipped for MELRADEXException types and when the message already starts with
                ' the type name, so the type never appears twice. A Nothing argument yields an
                ' empty string.
                If Not ExDetails.Type.EndsWith("MELRADEXException") AndAlso Not ExDetails.Message.StartsWith(ExDetails.Type) Then
                    sb.Append(ExDetails.Type)
                    sb.Append(": ")
                End If
                sb.Append(ExDetails.Message)
                ExDetails = ExDetails.InnerException
            End While
            Return sb.ToString
        End Function


        Public Sub New()
        End Sub
        ''' <summary>
        ''' Copies the exception's properties one to one. The inner exception is not kept as an
        ''' object but flattened to text by MELRADEX_ExceptionMessage, and InnerExceptionText stays
        ''' Nothing when there is no inner exception.
        ''' </summary>
        Public Sub New(ByVal MELRADEXEx As MELRADEXStdBaseLib.MELRADEXException)
            With MELRADEXEx
                Me.ErrNumber = .ErrNumber
                Me.Message = .Message
                Me.StackTrace = .StackTrace
                Me.EventSeverity = .EventSeverity
                Me.EventCategory = .EventCategory
                Me.AppValue1 = .AppValue1
                Me.AppValue2 = .AppValue2
                If .InnerException IsNot Nothing Then Me.InnerExceptionText = _
            MELRADEXStdBaseLib.MELRADEXException.MELRADEX_ExceptionMessage(.InnerException)
            End With
        End Sub
        ''' <summary>
        ''' Wraps ex in a new MELRADEXException with no MELRADEXBase and copies the wrapper's
        ''' properties, so severity, category and error number come from how that wrapper handles
        ''' ex.
        ''' </summary>
        Public Sub New(ByVal ex As Exception)
            With New MELRADEXStdBaseLib.MELRADEXException(Nothing, ex)
                Me.ErrNumber = .ErrNumber
                Me.Message = .Message
                Me.StackTrace = .StackTrace
                Me.EventSeverity = .EventSeverity
                Me.EventCategory = .EventCategory
                Me.AppValue1 = .AppValue1
                Me.AppValue2 = .AppValue2
                If .InnerException IsNot Nothing Then Me.InnerExceptionText = _
            MELRADEXStdBaseLib.MELRADEXException.MELRADEX_ExceptionMessage(.InnerException)
            End With
        End Sub
        ''' <summary>
        ''' Same as the single-argument overload, but passes cMELRADEX to the wrapping
        ''' MELRADEXException.
        ''' </summary>
        Public Sub New(ByVal cMELRADEX As MELRADEXStdBaseLib.MELRADEXBase, ByVal ex As Exception)
            With New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, ex)
                Me.ErrNumber = .ErrNumber
                Me.Message = .Message
                Me.StackTrace = .StackTrace
                Me.EventSeverity = .EventSeverity
                Me.EventCategory = .EventCategory
                Me.AppValue1 = .AppValue1
                Me.AppValue2 = .AppValue2
                If .InnerException IsNot Nothing Then Me.InnerExceptionText = _
            MELRADEXStdBaseLib.MELRADEXException.MELRADEX_ExceptionMessage(.InnerException)
            End With
        End Sub
        ''' <summary>
        ''' AppValue1, AppValue2 and InnerExceptionText keep their defaults, and the stack trace is
        ''' captured here at construction.
        ''' </summary>
        Public Sub New(ByVal ErrNumber As Integer, ByVal Message As String, ByVal EventSeverity As MELRADEXStdBaseLib.MELRADEXBase.EventSeverity, ByVal EventCategory As MELRADEXStdBaseLib.MELRADEXBase.EventCategory)
            Me.ErrNumber = ErrNumber
            Me.Message = Message
            Me.EventSeverity = EventSeverity
            Me.EventCategory = EventCategory
            Me.StackTrace = MELRADEXStdBaseLib.MELRADEXBase.StackTrace(False, 1)
        End Sub
        ''' <summary>
        ''' Reverses the constructors. The inner exception text is appended to the message after a
        ''' line break because no inner exception object is passed, and the stored StackTrace and
        ''' AppValues are carried over.
        ''' </summary>
        Public Function CreateMELRADEXException(ByVal cMELRADEX As MELRADEXStdBaseLib.MELRADEXBase) As MELRADEXStdBaseLib.MELRADEXException
            Dim ExMessage As String = Me.Message
            If Len(Me.InnerExceptionText) > 0 Then
                ExMessage += Environment.NewLine + Me.InnerExceptionText
            End If
            Dim MELRADEXEx As New MELRADEXStdBaseLib.MELRADEXException(cMELRADEX, Me.EventSeverity, Me.EventCategory,
                                                        ExMessage, Me.ErrNumber, Me.StackTrace, False, Nothing)
            MELRADEXEx.AppValue1 = Me.AppValue1
            MELRADEXEx.AppValue2 = Me.AppValue2
            Return MELRADEXEx
        End Function
        Public Function Clone() As LicExceptionData
            ' MemberwiseClone copies every property value; all of them are value types or
            ' immutable strings, so the copy shares no mutable state.
            Return CType(Me.MemberwiseClone, LicExceptionData)
        End Function
    End Class
End Namespace
