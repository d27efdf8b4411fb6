Imports System.ServiceModel

Public Class LicExceptionDataTests

    <Fact>
    Public Sub CarriesAMELRADEXExceptionAndFlattensItsInnerException()
        Dim Inner As New InvalidOperationException("disk full")
        ' The arguments are, in order, the product instance, severity, category, message, error
        ' number, stack text, a flag left False, and the inner exception.
        Dim Ex As New MELRADEXException(Base, EventSeverity.Major, EventCategory.SystemError, "save failed", 4127, "at Save", False, Inner)
        Ex.AppValue1 = 3

        Dim Data As New LicExceptionData(Ex)

        Assert.Equal(4127, Data.ErrNumber)
        Assert.Equal("save failed", Data.Message)
        Assert.Equal("at Save", Data.StackTrace)
        Assert.Equal(EventSeverity.Major, Data.EventSeverity)
        Assert.Equal(CShort(3), Data.AppValue1)
        ' The inner exception survives only as text: its full type name, a colon and its message.
        Assert.Equal("System.InvalidOperationException: disk full", Data.InnerExceptionText)
    End Sub

    <Fact>
    Public Sub CarriesAPlainExceptionWithItsInnerChain()
        Dim Ex As New ApplicationException("outer", New ArgumentException("bad value"))

        Dim Data As New LicExceptionData(Ex)

        ' A plain exception carries no error number, so ErrNumber is 0 and the severity falls back
        ' to Error.
        Assert.Equal(0, Data.ErrNumber)
        Assert.Equal("outer", Data.Message)
        Assert.Equal(EventSeverity.Error, Data.EventSeverity)
        Assert.Equal("System.ArgumentException: bad value", Data.InnerExceptionText)
    End Sub

    <Fact>
    Public Sub ToStringShowsADLLErrorAndHidesTheStackTraceUpToMajor()
        ' A negative number is shown as a DLL error. Here -5 becomes DLLErrNumber=5, then its hex
        ' form 0x5, then the text that DecodeAPIError gives for 5. A positive number, as in the
        ' next test, is shown as ErrNumber instead.
        Dim Data As New LicExceptionData(-5, "access", EventSeverity.Major, EventCategory.SystemError)

        Dim Text As String = Data.ToString

        Assert.StartsWith($"MELRADEXExceptionData EventSeverity=Major, EventCategory=SystemError, DLLErrNumber=5 0x5 {MELRADEXStdBaseWLib.MELRADEXBaseW.DecodeAPIError(5)}", Text)
        Assert.EndsWith(Environment.NewLine & "Message=access", Text)
        ' At Major the stack trace is left out. At Alert, in the next test, it is printed.
        Assert.DoesNotContain("StackTrace=", Text)
    End Sub

    <Fact>
    Public Sub ToStringShowsTheStackTracePastMajorAndIndentsTheInnerText()
        Dim Data As New LicExceptionData(7, "failed", EventSeverity.Alert, EventCategory.SystemError) With {
            .InnerExceptionText = "first" & Environment.NewLine & "second", .AppValue2 = 1200}

        ' ToString(2) puts two spaces before every line, including each line of the inner text.
        ' AppValue2 is printed with a group separator, and AppValue1, left at zero, does not
        ' appear at all.
        Dim Lines As String() = Data.ToString(2).Split(Environment.NewLine)

        Assert.Equal("  MELRADEXExceptionData EventSeverity=Alert, EventCategory=SystemError, ErrNumber=7, AppValue2=1,200", Lines(0))
        Assert.Equal("  Message=failed", Lines(1))
        Assert.StartsWith("  StackTrace=", Lines(2))
        Assert.Equal({"  first", "  second"}, Lines.Skip(Lines.Length - 2))
    End Sub

    <Fact>
    Public Sub CreatesAMELRADEXExceptionWithTheInnerTextInItsMessage()
        Dim Data As New LicExceptionData(4124, "bad signature", EventSeverity.Alert, EventCategory.SystemError) With {
            .InnerExceptionText = "System.Exception: inner", .AppValue1 = 9}

        ' The inner text is appended to the message after a line break. No InnerException object
        ' is rebuilt, which the last assertion checks.
        Dim Ex As MELRADEXException = Data.CreateMELRADEXException(Base)

        Assert.Equal("bad signature" & Environment.NewLine & "System.Exception: inner", Ex.Message)
        Assert.Equal(4124, Ex.ErrNumber)
        Assert.Equal(EventSeverity.Alert, Ex.EventSeverity)
        Assert.Equal(Data.StackTrace, Ex.StackTrace)
        Assert.Equal(CShort(9), Ex.AppValue1)
        Assert.Null(Ex.InnerException)
    End Sub

    <Fact>
    Public Sub DetailsMessageWalksTheChainNamingEachTypeOnce()
        ' The outer detail is of a non-MELRADEX type and is prefixed with its type name. The inner
        ' MELRADEXException contributes only its message.
        Dim Chain As New ExceptionDetail(New InvalidOperationException("outer failed",
                                         New MELRADEXException(Base, "licence refused", 0)))
        Dim Named As New ExceptionDetail(New ArgumentException("System.ArgumentException: named"))

        Assert.Equal("System.InvalidOperationException: outer failed" & Environment.NewLine & "licence refused",
                     LicExceptionData.MELRADEX_ExceptionDetailsMessage(Chain))
        ' A message that already begins with its type name is not prefixed a second time. Nothing
        ' yields an empty string.
        Assert.Equal("System.ArgumentException: named", LicExceptionData.MELRADEX_ExceptionDetailsMessage(Named))
        Assert.Equal("", LicExceptionData.MELRADEX_ExceptionDetailsMessage(Nothing))
    End Sub
End Class
