''' <summary>
''' Checks MELRADEXCommonSource's message texts looked up by number or name, with their inserts
''' filled into placeholders or appended. It also checks that its shared cMELRADEX keeps the Base
''' already set when another is assigned, and that MELRADEX_MsgToken throws in this build.
''' </summary>
Public Class CommonSourceTests

    <Fact>
    Public Sub MsgAppendsInsertsToATextWithoutPlaceholders()
        ' Text 4124 has no placeholders, so each insert is appended after a single space, in the
        ' order given.
        Assert.Equal("The licence signature is not valid. file.lic 2", MELRADEXCommonSource.MELRADEX_Msg(4124, "file.lic", "2"))
    End Sub

    <Fact>
    Public Sub MsgFillsPlaceholders()
        Assert.Equal("Licence summary for Vault:", MELRADEXCommonSource.MELRADEX_Msg(4832, "Vault"))
        ' With no inserts, the text comes back raw, with its placeholders and their n0 formats
        ' left in place.
        Assert.Equal("{0} is licensed for {1:n0} servers.", MELRADEXCommonSource.MELRADEX_Msg(4830))
    End Sub

    <Fact>
    Public Sub MsgWithTooFewInsertsFillsWhatMatchesAndAppendsTheRest()
        ' Only "Vault" lands in {0}. The second insert "3" is appended rather than formatted into
        ' {1:n0}, so both numeric placeholders stay literal.
        Assert.Equal("Vault is licensed for {1:n0} servers and {2:n0} workstations. 3",
                     MELRADEXCommonSource.MELRADEX_Msg(4829, "Vault", "3"))
    End Sub

    <Fact>
    Public Sub MsgWithoutATextSaysSo()
        Assert.Equal("Undefined Msg: 1", MELRADEXCommonSource.MELRADEX_Msg(1))
        Assert.Equal("Undefined Msg: nothing", MELRADEXCommonSource.MELRADEX_Msg("nothing"))
    End Sub

    <Fact>
    Public Sub TheInstanceIsNotReplacedByAnother()
        Assert.Same(Base, MELRADEXCommonSource.cMELRADEX)

        MELRADEXCommonSource.cMELRADEX = New MELRADEXBase("Other", ProductIds.VBase, "1.0.0", "1.0.0.0", False)

        Assert.Same(Base, MELRADEXCommonSource.cMELRADEX)
    End Sub

    <Fact>
    Public Sub MsgTokenRefusesThisBuild()
        Dim Refusal = Assert.ThrowsAny(Of Exception)(Function() MELRADEXCommonSource.MELRADEX_MsgToken(15335191286947571110UL, True))

        ' The trace must name MELRADEX_MsgToken, so the refusal is raised inside that method and
        ' not by the test or a caller.
        Assert.Contains("MELRADEX_MsgToken", Refusal.StackTrace)
    End Sub
End Class
