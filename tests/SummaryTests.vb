''' <summary>
''' Checks the text FormatLicenseSummary builds from a licence dataset. Each test makes a dataset
''' with NewLicenceDB, AddLicence and, where needed, AddActivation, then passes it with its Products
''' table to a licence object from LicenceObject. The last argument asks for each product's
''' activated machines to be listed as well. Sections for different products are separated by an
''' extra line break.
''' </summary>
Public Class SummaryTests

    ''' <summary>
    ''' Despite its name, Tab holds a tab followed by a line break, which is how every line of the
    ''' summary text ends.
    ''' </summary>
    Private Shared ReadOnly Tab As String = vbTab & Environment.NewLine

    <Fact>
    Public Sub FormatLicenseSummaryTotalsEachProductPrimaryFirst()
        Dim db = NewLicenceDB(ProductIds.SPSQL, ProductIds.VBase, ProductIds.DataSetValidator)
        AddLicence(db, ProductIds.VBase, 0, 3)
        AddLicence(db, ProductIds.DataSetValidator, 1, 0)
        AddLicence(db, ProductIds.VBase, 0, 2)
        AddLicence(db, ProductIds.SPSQL, 2, 5)
        ' This invalid licence and the one expired three days ago add nothing. SPSQL therefore
        ' stays at 2 servers and 5 workstations.
        AddLicence(db, ProductIds.SPSQL, 4, 4, IsValid:=False)
        AddLicence(db, ProductIds.SPSQL, 1, 1, Date.Today.AddDays(-3))

        ' The primary product comes first. DataSetValidator is listed before VBase although VBase
        ' was added first. A seat kind with a total of zero is left out of its sentence, and the
        ' two VBase licences are summed to 3 + 2 = 5.
        Assert.Equal("Licence summary for SPSQL Suite:" & Tab &
                     "SPSQL Suite is licensed for 2 servers and 5 workstations." & Tab &
                     vbCrLf &
                     "Licence summary for DataSetValidator Suite:" & Tab &
                     "DataSetValidator Suite is licensed for 1 servers." & Tab &
                     vbCrLf &
                     "Licence summary for VBase Suite:" & Tab &
                     "VBase Suite is licensed for 5 workstations." & Tab,
                     LicenceObject().FormatLicenseSummary(db, db.Products, False))
    End Sub

    <Fact>
    Public Sub FormatLicenseSummaryNamesTrialsExpiriesActivationAndTheNextExpiration()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, 0, 5, ActivationRequired:=True)
        AddLicence(db, ProductIds.SPSQL, 1, 2, Date.Today.AddDays(60), IsTrial:=True, TempLicenseDays:=30)
        AddLicence(db, ProductIds.SPSQL, 3, 0, Date.Today.AddDays(20))

        ' Totals are 0 + 1 + 3 = 4 servers and 5 + 2 + 0 = 7 workstations. The trial line covers
        ' only the trial licence, and TempLicenseDays supplies "The trial lasts 30 days." The next
        ' expiration is the earlier date, 20 days ahead, not the trial's 60.
        Assert.Equal("Licence summary for SPSQL Suite:" & Tab &
                     "SPSQL Suite is licensed for 4 servers and 7 workstations." & Tab &
                     "1 of the servers and 2 of the workstations are on trial licences." & Tab &
                     $"A license expires on {Date.Today.AddDays(60):yyyy-MM-dd} for 1 servers and 2 workstations. The trial lasts 30 days. " & Tab &
                     $"A license expires on {Date.Today.AddDays(20):yyyy-MM-dd} for 3 servers and 0 workstations. " & Tab &
                     "Each machine that uses this product must be activated." & Environment.NewLine & vbCrLf &
                     $"Your next license expiration date is {Date.Today.AddDays(20):yyyy-MM-dd}. " & Environment.NewLine,
                     LicenceObject().FormatLicenseSummary(db, db.Products, False))
    End Sub

    <Fact>
    Public Sub FormatLicenseSummaryWithActivationsListsTheMachines()
        Dim db = NewLicenceDB(ProductIds.SPSQL, ProductIds.VBase)
        Dim Servers = AddLicence(db, ProductIds.SPSQL, 3, 0)
        Dim Workstations = AddLicence(db, ProductIds.VBase, 0, 4)
        AddActivation(db, Servers, "HOST-A", 2, 0)
        AddActivation(db, Servers, "HOST-B", 1, 0, IsValid:=False)
        AddActivation(db, Workstations, "DESK-1", 0, 1)
        Dim Text As String = LicenceObject().FormatLicenseSummary(db, db.Products, True)

        ' Only the valid HOST-A activation counts toward "2 of 3". The invalid HOST-B row is still
        ' listed, as deactivated, with its last date.
        Assert.Contains("SPSQL Suite is licensed for 3 servers." & Tab &
                        "2 of 3 servers are activated for SPSQL Suite:" & Tab &
                        "                'HOST-A' was activated on 2026-02-01" & vbTab & vbCrLf &
                        "                Deactivated 'HOST-B' on 2026-03-01" & vbTab & vbCrLf, Text)
        Assert.Contains("1 of 4 workstations are activated for VBase Suite:" & Tab &
                        "                'DESK-1' was activated on 2026-02-01" & vbTab & vbCrLf, Text)
    End Sub
End Class
