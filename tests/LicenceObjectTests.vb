Imports NorriVik.DBLicenseTableAdapters

Public Class LicenceObjectTests

    <Fact>
    Public Sub TheConstructorRefusesThisBuild()
        ' ThrowsAny accepts any exception type. The test pins only that the failure passes through
        ' MELRADEX_MsgToken.
        Assert.Contains("MELRADEX_MsgToken", Assert.ThrowsAny(Of Exception)(Function() New MELRADEXLicense(Base)).StackTrace)
    End Sub

    <Fact>
    Public Sub LoadingALicenceRefusesAtTheTokenCheck()
        Dim Licence = LicenceObject()
        ' The XML is a well-formed dataset, so the refusal does not depend on the licence content.
        Dim Xml As String = NewLicenceDB(ProductIds.SPSQL).GetXml

        Assert.Contains("MELRADEX_MsgToken", Assert.ThrowsAny(Of Exception)(Function() Licence.LoadLicenseString(Xml)).StackTrace)
        Assert.Contains("MELRADEX_MsgToken", Assert.ThrowsAny(Of Exception)(Function() Licence.LoadLicenseString2(Xml)).StackTrace)
        Assert.Contains("MELRADEX_MsgToken", Assert.ThrowsAny(Of Exception)(
                        Sub() Licence.LoadLicenses("licence.xml", "temp.xml", "trial.xml", Base.SharedDataFolderForProductVersion & "audit.xml")).StackTrace)

        ' After the refused loads nothing has been set: no summaries, no primary XML, and org id
        ' 0.
        Assert.Null(Licence.LicenseSummaries)
        Assert.Null(Licence.PrimaryLicenseXML)
        Assert.Equal(0, Licence.LicensedOrgId)
    End Sub

    <Fact>
    Public Sub EveryAdapterConnectsWithTheSetConnectionStringRewrittenForThisMachine()
        Dim Connected = Function(Host As String, Create As Func(Of SqlClient.SqlConnection)) As String
                            ' SetConnectionString is Shared, so it governs every adapter created
                            ' after it. That is why each case sets it before calling Create.
                            MELRADEXLicense.SetConnectionString(Base, $"Data Source={Host}\sql;Initial Catalog=Licences;Integrated Security=True")
                            Return Create().ConnectionString
                        End Function
        Dim Expected = Function(Host As String) $"Data Source={Host}\sql;Initial Catalog=Licences;Integrated Security=True"

        ' Each case pairs the host passed in with the host the adapter's connection must carry.
        ' The last case reuses the first adapter type and shows a host left as given, so a later
        ' SetConnectionString replaces the earlier one.
        Assert.Equal(Expected("prodsrv.corp.example"), Connected("prodsrv", Function() ActivationsTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("prodserver.example"), Connected("anyhost", Function() LicenseGroupsTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("dbhost.corp.example"), Connected("dbhost", Function() LicensePackageContentsTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("spiprod.example"), Connected("spiprod", Function() LicensePackagesTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("prodhost.corp.example"), Connected("prodhost", Function() LicensesTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("dbserver.example"), Connected("dbserver", Function() ProductsTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("dbhost1.corp.example"), Connected("dbhost1", Function() Products_SummaryForOrgIdTableAdapter.CreateAdapter().Connection))
        Assert.Equal(Expected("elsewhere"), Connected("elsewhere", Function() ActivationsTableAdapter.CreateAdapter().Connection))
    End Sub
End Class
