Public Class TempLicenceTests

    Private Shared ReadOnly ThisMachine As String = Environment.MachineName

    <Fact>
    Public Sub CreateTempLicenseDBKeepsTheValidLicencesWithClearedCounters()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        Dim Permanent = AddLicence(db, ProductIds.SPSQL, 2, 5, Limit1Total:=7)
        Dim Trial = AddLicence(db, ProductIds.SPSQL, 1, 1, Date.Today.AddDays(40), IsTrial:=True, TempLicenseDays:=30)
        AddLicence(db, ProductIds.SPSQL, 3, 3, Date.Today.AddDays(-2))
        AddLicence(db, ProductIds.SPSQL, 4, 4, IsValid:=False)
        AddActivation(db, Permanent, "HOST-A", 1, 0)
        Dim Licence = LicenceObject(db)

        Assert.True(Licence.CreateTempLicenseDB(""))

        Dim Temp = ReadLicence(Licence.TempLicenseXML)
        Assert.Equal({Permanent.LicenseId, Trial.LicenseId}, Temp.Licenses.Select(Function(l) l.LicenseId))
        Assert.All(Temp.Licenses, Sub(l) Assert.Equal(0D, l.Limit1Total))
        Assert.Empty(Temp.Activations)
        Assert.Equal(Date.Today.AddDays(30), Temp.Licenses(1).Expiration)
        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Assert.Equal(Date.Today.AddDays(30), Summary.Expiration)
        Assert.Equal(0D, Summary.Limit1TotalCurrent)
        Assert.Null(Summary.ActiveMachines)
    End Sub

    <Fact>
    Public Sub TempLicenseXMLIsSignedWithTheKeyItCarries()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Dim Licence = LicenceObject(db)
        Licence.CreateTempLicenseDB("")
        Licence.UseLicense(True)
        Assert.True(Licence.LicenseSummary(ProductIds.SPSQL).UpdatePending)

        Dim Xml As String = Licence.TempLicenseXML
        Dim PublicKey As String = ReadLicence(Xml).LicensePackages(0).PublicKey
        Dim Signing As New MELRADEXCrypto.Signing

        Assert.True(Signing.VerifyXMLSignature(Xml, PublicKey))
        Assert.False(Signing.VerifyXMLSignature(Xml.Replace("<ServerCount>2<", "<ServerCount>9<"), PublicKey))
        Assert.NotEqual(PublicKey, ReadLicence(Licence.TempLicenseXML).LicensePackages(0).PublicKey)
        Assert.False(Licence.LicenseSummary(ProductIds.SPSQL).UpdatePending)
    End Sub

    <Fact>
    Public Sub SaveLicenseChangesWritesTheUsageAndThisMachineIntoTheTempLicence()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        Dim First = AddLicence(db, ProductIds.SPSQL, 0, 5)
        Dim Second = AddLicence(db, ProductIds.SPSQL, 0, 1)
        Dim Licence = LicenceObject(db)
        Licence.CreateTempLicenseDB("")
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 5, 2)
        Licence.UseLicense(False)
        Dim Unsaved As Boolean, Activated, NeedActivation As Integer

        Licence.SaveLicenseChanges(Unsaved, Activated, NeedActivation)

        Assert.True(Unsaved)
        Assert.Equal(0, NeedActivation)
        Dim Temp = ReadLicence(Licence.TempLicenseXML)
        Assert.Equal(5D, Temp.Licenses.FindByLicenseId(First.LicenseId).Limit1Total)
        Assert.Equal(2D, Temp.Licenses.FindByLicenseId(First.LicenseId).Limit2Total)
        Assert.Equal(0D, Temp.Licenses.FindByLicenseId(Second.LicenseId).Limit1Total)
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
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Dim Saved = LicenceObject(db)
        Saved.CreateTempLicenseDB("")
        Saved.IncrementLicenseUsage(ProductIds.SPSQL, 3)
        Saved.UseLicense(True)
        Saved.SaveLicenseChanges(False, 0, 0)
        Dim TempXml As String = Saved.TempLicenseXML

        Dim Licence = LicenceObject(db)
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
        Dim Other = NewLicenceDB(ProductIds.SPSQL)
        Other.LicensePackages(0).OrgId = "77"
        AddLicence(Other, ProductIds.SPSQL, 2, 5)
        Dim OtherLicence = LicenceObject(Other)
        OtherLicence.CreateTempLicenseDB("")
        OtherLicence.IncrementLicenseUsage(ProductIds.SPSQL, 3)
        OtherLicence.UseLicense(True)
        OtherLicence.SaveLicenseChanges(False, 0, 0)
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Dim Licence = LicenceObject(db)

        Licence.CreateTempLicenseDB(OtherLicence.TempLicenseXML)

        Assert.Equal(0D, Licence.LicenseSummary(ProductIds.SPSQL).Limit1TotalCurrent)
        Assert.Null(Licence.LicenseSummary(ProductIds.SPSQL).ActiveMachines)
    End Sub

    <Fact>
    Public Sub CreateTempLicenseDBRefusesATempLicenceWithABrokenSignature()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Dim Licence = LicenceObject(db)
        Licence.CreateTempLicenseDB("")
        Dim Altered As String = Licence.TempLicenseXML.Replace("<ServerCount>2<", "<ServerCount>9<")

        Dim Refusal = Assert.Throws(Of MELRADEXException)(Function() Licence.CreateTempLicenseDB(Altered))

        Assert.Equal(MELRADEXCommonSource.MELRADEX_Msg(4124), Refusal.Message)
    End Sub

    <Fact>
    Public Sub SaveLicenseChangesToFileWritesTheLicenceTempAndAuditFilesWhenChanged()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        Dim Licence = LicenceObject(db)
        Licence.CreateTempLicenseDB("")
        Dim Folder As String = Base.SharedDataFolderForProductVersion
        Dim Audit As String = IO.Path.Combine(Folder, "audit.xml")
        Assert.False(Licence.SaveLicenseChangesToFile("licence.xml", "temp.xml", Audit))
        Assert.False(IO.File.Exists(Folder & "licence.xml"))
        Licence.UseLicense(True)

        Licence.SaveLicenseChangesToFile("licence.xml", "temp.xml", Audit)

        Assert.Equal(Licence.PrimaryLicenseXML, IO.File.ReadAllText(Folder & "licence.xml"))
        Dim Temp As String = IO.File.ReadAllText(Folder & "temp.xml")
        Assert.Equal(Temp, IO.File.ReadAllText(Audit))
        Assert.True(New MELRADEXCrypto.Signing().VerifyXMLSignature(Temp, ReadLicence(Temp).LicensePackages(0).PublicKey))
        Assert.Equal(ThisMachine, Assert.Single(ReadLicence(Temp).Activations).SystemIdValue1)
    End Sub
End Class
