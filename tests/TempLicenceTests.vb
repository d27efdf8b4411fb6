Public Class TempLicenceTests

    ''' <summary>
    ''' This is the name the licence object records for the machine it runs on.
    ''' </summary>
    Private Shared ReadOnly ThisMachine As String = Environment.MachineName

    ''' <summary>A licence of two servers and five workstations of the organisation.</summary>
    Private Shared Function ServerLicence(Optional Organisation As String = OrgId) As DBLicense
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        ' Package OrgId is reset before anything reads it, so "77" makes a licence of another
        ' organisation.
        db.LicensePackages(0).OrgId = Organisation
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Return db
    End Function

    ''' <summary>The licence object of the licence, with its temp licence made.</summary>
    Private Shared Function WithTempLicence(db As DBLicense) As MELRADEXLicense
        Dim Licence = LicenceObject(db)
        ' An empty string means there is no saved temp licence to merge, so the temp licence comes
        ' from the primary licence alone.
        Licence.CreateTempLicenseDB("")
        Return Licence
    End Function

    ''' <summary>The temp licence after three units were counted and this machine took a server seat.</summary>
    Private Shared Function SavedTempLicence(Licence As MELRADEXLicense) As String
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 3)
        Licence.UseLicense(True)
        ' Literal arguments to ByRef parameters are passed as temporaries, so the values written
        ' back are discarded.
        Licence.SaveLicenseChanges(False, 0, 0)
        Return Licence.TempLicenseXML
    End Function

    <Fact>
    Public Sub CreateTempLicenseDBKeepsTheValidLicencesWithClearedCounters()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        Dim Permanent = AddLicence(db, ProductIds.SPSQL, 2, 5, Limit1Total:=7)
        Dim Trial = AddLicence(db, ProductIds.SPSQL, 1, 1, Date.Today.AddDays(40), IsTrial:=True, TempLicenseDays:=30)
        AddLicence(db, ProductIds.SPSQL, 3, 3, Date.Today.AddDays(-2))
        AddLicence(db, ProductIds.SPSQL, 4, 4, IsValid:=False)
        AddActivation(db, Permanent, "HOST-A", 1, 0)
        Dim Licence = LicenceObject(db)

        ' Only the permanent and trial licences survive, in the order they were added. The licence
        ' expired two days ago and the invalid one are dropped. Counters such as Limit1Total go
        ' back to 0 (7 → 0), and no activation is copied.
        Assert.True(Licence.CreateTempLicenseDB(""))

        Dim Temp = ReadLicence(Licence.TempLicenseXML)
        Assert.Equal({Permanent.LicenseId, Trial.LicenseId}, Temp.Licenses.Select(Function(l) l.LicenseId))
        Assert.All(Temp.Licenses, Sub(l) Assert.Equal(0D, l.Limit1Total))
        Assert.Empty(Temp.Activations)
        ' The trial licence expires in 40 days, but the temp copy is cut to TempLicenseDays, today
        ' + 30. The summary's expiration is that date too, since the permanent licence has none.
        Assert.Equal(Date.Today.AddDays(30), Temp.Licenses(1).Expiration)
        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Assert.Equal(Date.Today.AddDays(30), Summary.Expiration)
        Assert.Equal(0D, Summary.Limit1TotalCurrent)
        Assert.Null(Summary.ActiveMachines)
    End Sub

    <Fact>
    Public Sub TempLicenseXMLIsSignedWithTheKeyItCarries()
        Dim Licence = WithTempLicence(ServerLicence())
        Licence.UseLicense(True)
        ' Taking a seat marks the summary as pending. Reading TempLicenseXML below clears the
        ' mark.
        Assert.True(Licence.LicenseSummary(ProductIds.SPSQL).UpdatePending)

        Dim Xml As String = Licence.TempLicenseXML
        Dim PublicKey As String = ReadLicence(Xml).LicensePackages(0).PublicKey
        Dim Signing As New MELRADEXCrypto.Signing

        Assert.True(Signing.VerifyXMLSignature(Xml, PublicKey))
        Assert.False(Signing.VerifyXMLSignature(Xml.Replace("<ServerCount>2<", "<ServerCount>9<"), PublicKey))
        ' A second read carries a different public key, so each read signs anew. Raising
        ' ServerCount from 2 to 9 makes the signature fail.
        Assert.NotEqual(PublicKey, ReadLicence(Licence.TempLicenseXML).LicensePackages(0).PublicKey)
        Assert.False(Licence.LicenseSummary(ProductIds.SPSQL).UpdatePending)
    End Sub

    <Fact>
    Public Sub SaveLicenseChangesWritesTheUsageAndThisMachineIntoTheTempLicence()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        Dim First = AddLicence(db, ProductIds.SPSQL, 0, 5)
        Dim Second = AddLicence(db, ProductIds.SPSQL, 0, 1)
        Dim Licence = WithTempLicence(db)
        ' The usage adds 5 to Limit1 and 2 to Limit2, and all of it lands on the first licence
        ' added. The second licence stays at 0.
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 5, 2)
        Licence.UseLicense(False)
        Dim Unsaved As Boolean, Activated, NeedActivation As Integer

        Licence.SaveLicenseChanges(Unsaved, Activated, NeedActivation)

        ' The literal-free call captures the ByRef results. NeedActivation is 0 because the
        ' licence does not require activation.
        Assert.True(Unsaved)
        Assert.Equal(0, NeedActivation)
        Dim Temp = ReadLicence(Licence.TempLicenseXML)
        Assert.Equal(5D, Temp.Licenses.FindByLicenseId(First.LicenseId).Limit1Total)
        Assert.Equal(2D, Temp.Licenses.FindByLicenseId(First.LicenseId).Limit2Total)
        Assert.Equal(0D, Temp.Licenses.FindByLicenseId(Second.LicenseId).Limit1Total)
        ' The workstation seat becomes one activation row for this machine, under the first
        ' licence, with WorkstationCount 1. The summary's machine carries the same ActivationId.
        Dim Activation = Assert.Single(Temp.Activations)
        Assert.Equal(ThisMachine, Activation.SystemIdValue1)
        Assert.Equal(First.LicenseId, Activation.LicenseId)
        Assert.Equal(CShort(1), Activation.WorkstationCount)
        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Assert.False(Summary.UpdatePending)
        Assert.Equal(1, Summary.UsedWrksta)
        Assert.Equal(Activation.ActivationId, Summary.FindActiveMachine("", "", ThisMachine).ActivationId)
    End Sub

    <Fact>
    Public Sub CreateTempLicenseDBMergesASavedTempLicenceBack()
        Dim db = ServerLicence()
        Dim Saved = WithTempLicence(db)
        Dim TempXml As String = SavedTempLicence(Saved)

        Dim Licence = LicenceObject(db)
        ' A new licence object over the same primary dataset merges the saved XML. The 3 units and
        ' this machine's server seat come back, and the machine is marked as from the temp licence
        ' with its original ActivationId.
        Licence.CreateTempLicenseDB(TempXml)

        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Assert.Equal(3D, Summary.Limit1TotalCurrent)
        Dim Machine = Summary.FindActiveMachine("", "", ThisMachine)
        Assert.True(Machine.FromTempLicense)
        Assert.True(Machine.IsLicensed)
        Assert.Equal(CShort(1), Machine.ServerCount)
        Assert.Equal(Saved.LicenseSummary(ProductIds.SPSQL).FindActiveMachine("", "", ThisMachine).ActivationId, Machine.ActivationId)
    End Sub

    <Fact>
    Public Sub CreateTempLicenseDBIgnoresATempLicenceOfAnotherOrganisation()
        Dim OtherTempXml As String = SavedTempLicence(WithTempLicence(ServerLicence("77")))
        Dim Licence = LicenceObject(ServerLicence())

        ' The saved licence belongs to organisation 77, so it is skipped without an exception,
        ' leaving zero usage and no machines.
        Licence.CreateTempLicenseDB(OtherTempXml)

        Assert.Equal(0D, Licence.LicenseSummary(ProductIds.SPSQL).Limit1TotalCurrent)
        Assert.Null(Licence.LicenseSummary(ProductIds.SPSQL).ActiveMachines)
    End Sub

    <Fact>
    Public Sub CreateTempLicenseDBRefusesATempLicenceWithABrokenSignature()
        Dim Licence = WithTempLicence(ServerLicence())
        Dim Altered As String = Licence.TempLicenseXML.Replace("<ServerCount>2<", "<ServerCount>9<")

        ' The altered ServerCount breaks the signature, and the refusal carries the message for
        ' number 4124.
        Dim Refusal = Assert.Throws(Of MELRADEXException)(Function() Licence.CreateTempLicenseDB(Altered))

        Assert.Equal(MELRADEXCommonSource.MELRADEX_Msg(4124), Refusal.Message)
    End Sub

    <Fact>
    Public Sub SaveLicenseChangesToFileWritesTheLicenceTempAndAuditFilesWhenChanged()
        Dim Licence = WithTempLicence(ServerLicence())
        Dim Folder As String = Base.SharedDataFolderForProductVersion
        Dim Audit As String = IO.Path.Combine(Folder, "audit.xml")
        ' With nothing changed, the call returns False and writes no file.
        Assert.False(Licence.SaveLicenseChangesToFile("licence.xml", "temp.xml", Audit))
        Assert.False(IO.File.Exists(Folder & "licence.xml"))
        Licence.UseLicense(True)

        ' The file names are placed in the shared data folder, while the audit path is passed in
        ' full. The audit file receives the same text as the temp file.
        Licence.SaveLicenseChangesToFile("licence.xml", "temp.xml", Audit)

        Assert.Equal(Licence.PrimaryLicenseXML, IO.File.ReadAllText(Folder & "licence.xml"))
        Dim Temp As String = IO.File.ReadAllText(Folder & "temp.xml")
        Assert.Equal(Temp, IO.File.ReadAllText(Audit))
        Assert.True(New MELRADEXCrypto.Signing().VerifyXMLSignature(Temp, ReadLicence(Temp).LicensePackages(0).PublicKey))
        Assert.Equal(ThisMachine, Assert.Single(ReadLicence(Temp).Activations).SystemIdValue1)
    End Sub
End Class
