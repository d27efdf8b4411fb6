' The tests share the library's one MELRADEXBase instance (MELRADEXCommonSource.cMELRADEX), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The product that the tests run as, installed as the library's instance as the MELRADEXLicense constructor does.</summary>
Friend Module TestBase
    Friend ReadOnly Base As MELRADEXBase = Install(New MELRADEXBase("NorriVik4Tests", ProductIds.SPSQL, "4.0.0", "4.0.0.0", False))

    ''' <summary>The product's shared data folder, where the licence files go, is a temporary folder of the tests' own, removed when they end.</summary>
    Private Function Install(Instance As MELRADEXBase) As MELRADEXBase
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "NorriVik4Tests-" & Guid.NewGuid.ToString("N"))
        Instance.SharedDataFolderForProductVersion = Folder
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        MELRADEXCommonSource.cMELRADEX = Nothing
        MELRADEXCommonSource.cMELRADEX = Instance
        Return Instance
    End Function
End Module

''' <summary>
''' The licence object behind its checks: taken without its constructor, whose assembly-token check refuses
''' this build, and handed the licence string, dataset and org id that LoadLicenseString would have set.
''' </summary>
Friend Module Behind
    Friend Function LicenceObject(Optional PrimaryLicence As DBLicense = Nothing) As MELRADEXLicense
        Assert.Same(Base, MELRADEXCommonSource.cMELRADEX)
        Dim Licence = CType(Runtime.CompilerServices.RuntimeHelpers.GetUninitializedObject(GetType(MELRADEXLicense)), MELRADEXLicense)
        If PrimaryLicence IsNot Nothing Then
            PrimaryLicence.AcceptChanges()
            SetField(Licence, "m_PrimaryLicenseString", PrimaryLicence.GetXml)
            SetField(Licence, "m_PrimaryLicenseDB", PrimaryLicence)
            SetField(Licence, "m_LicensedOrgId", CInt(PrimaryLicence.LicensePackages(0).OrgId))
        End If
        Return Licence
    End Function

    Private Sub SetField(Licence As MELRADEXLicense, Name As String, Value As Object)
        GetType(MELRADEXLicense).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Licence, Value)
    End Sub
End Module
