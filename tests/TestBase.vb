' The tests share the library's one MELRADEXBase instance (MELRADEXCommonSource.cMELRADEX), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The product that the tests run as, installed as the library's instance as the MELRADEXLicense constructor does.</summary>
Friend Module TestBase
    Friend ReadOnly Base As MELRADEXBase = Install(New MELRADEXBase("NorriVik4Tests", ProductIds.SPSQL, "4.0.0", "4.0.0.0", False))

    Private Function Install(Instance As MELRADEXBase) As MELRADEXBase
        MELRADEXCommonSource.cMELRADEX = Nothing
        MELRADEXCommonSource.cMELRADEX = Instance
        Return Instance
    End Function
End Module

''' <summary>
''' The licence object behind its checks (PLAN.md): taken without its constructor, whose assembly-token check refuses
''' this build, and handed the licence dataset and org id that LoadLicenseString would have set.
''' </summary>
Friend Module Behind
    Friend Function LicenceObject(Optional PrimaryLicence As DBLicense = Nothing) As MELRADEXLicense
        Assert.Same(Base, MELRADEXCommonSource.cMELRADEX)
        Dim Licence = CType(Runtime.CompilerServices.RuntimeHelpers.GetUninitializedObject(GetType(MELRADEXLicense)), MELRADEXLicense)
        If PrimaryLicence IsNot Nothing Then
            SetField(Licence, "m_PrimaryLicenseDB", PrimaryLicence)
            SetField(Licence, "m_LicensedOrgId", CInt(PrimaryLicence.LicensePackages(0).OrgId))
        End If
        Return Licence
    End Function

    Private Sub SetField(Licence As MELRADEXLicense, Name As String, Value As Object)
        GetType(MELRADEXLicense).GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Licence, Value)
    End Sub
End Module
