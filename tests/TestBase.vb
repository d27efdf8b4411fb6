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
