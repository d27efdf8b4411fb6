''' <summary>
''' Checks how a licence object counts usage. It covers seats that UseLicense takes for this
''' machine, totals and named machines from IncrementLicenseUsage, the recount in
''' ComputeUsageFromActivations, and the lookups ProductsAllowingActivation and FindActivationsRow.
''' Most tests work on the SPSQL LicenseSummary, whose ActiveMachines dictionary these calls fill
''' and FindActiveMachine reads back. InUse builds a licence object with one licence and its temp
''' licence, then puts the seat counts on the summary for UseLicense to take seats from.
''' </summary>
Public Class UsageTests

    Private Shared ReadOnly ThisMachine As String = Environment.MachineName

    ''' <summary>
    ''' The licence object of one licence of the seats, with its temp licence made and the seat totals
    ''' that LoadLicenseString would have summed.
    ''' </summary>
    Private Shared Function InUse(Servers As Integer, Workstations As Integer, Optional ActivationRequired As Boolean = False) As MELRADEXLicense
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        AddLicence(db, ProductIds.SPSQL, Servers, Workstations, ActivationRequired:=ActivationRequired)
        Dim Licence = LicenceObject(db)
        Licence.CreateTempLicenseDB("")
        ' These assignments put the licence's seat counts on the summary by hand, as the seat
        ' tests below need them.
        Licence.LicenseSummary(ProductIds.SPSQL).Servers = Servers
        Licence.LicenseSummary(ProductIds.SPSQL).Workstations = Workstations
        Return Licence
    End Function

    <Fact>
    Public Sub UseLicenseTakesAServerSeatForThisMachine()
        Dim Licence = InUse(2, 0)

        ' True asks for a server seat. With 2 servers free, this machine gets 1 server, 0
        ' workstations, a licence, and an entry marked from the temp licence.
        Licence.UseLicense(True)

        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Dim Machine = Summary.FindActiveMachine("", "", ThisMachine)
        Assert.True(Machine.IsLicensed)
        Assert.Equal(CShort(1), Machine.ServerCount)
        Assert.Equal(CShort(0), Machine.WorkstationCount)
        Assert.True(Machine.FromTempLicense)
        Assert.True(Summary.UpdatePending)
    End Sub

    <Fact>
    Public Sub UseLicenseGetsNoWorkstationSeatWhenOthersHoldMoreThanAll()
        Dim Licence = InUse(0, 1)
        ' Naming a computer makes each call add a machine entry. The loop then makes both entries
        ' hold one temp-licence workstation each.
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 1, ComputerName:="HOST-A")
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 1, ComputerName:="HOST-B")
        For Each Other In Licence.LicenseSummary(ProductIds.SPSQL).ActiveMachines.Values
            Other.WorkstationCount = 1
            Other.FromTempLicense = True
        Next

        ' Two workstations held by others against one licensed leaves none free. This machine's
        ' entry asks for one but is not licensed, and UsedWrksta counts only the other two.
        Licence.UseLicense(False)

        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Dim Machine = Summary.FindActiveMachine("", "", ThisMachine)
        Assert.False(Machine.IsLicensed)
        Assert.Equal(CShort(1), Machine.WorkstationCount)
        Assert.Equal(2, Summary.UsedWrksta)
    End Sub

    <Fact>
    Public Sub UseLicenseWhereActivationIsRequiredLicensesForTheTemporaryActivationDays()
        Dim Licence = InUse(2, 0, ActivationRequired:=True)
        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        ' Activation required and five temporary activation days are set on the summary, which
        ' UseLicense reads.
        Summary.ActivationRequired = True
        Summary.TempActivationDays = 5
        Dim NeedActivation As Integer

        Licence.UseLicense(True)
        ' NeedActivation is a variable, so its ByRef result is kept: one machine awaits
        ' activation.
        Licence.SaveLicenseChanges(False, 0, NeedActivation)

        Dim Machine = Summary.FindActiveMachine("", "", ThisMachine)
        Assert.True(Machine.IsLicensed)
        ' The seat is licensed only until today + 5, and the flag records that activation is still
        ' needed.
        Assert.Equal(Date.Today.AddDays(5), Machine.Expiration)
        Assert.Equal(MELRADEXLicense.Activations_Flags.MachineActivationRequired, Machine.Flags)
        Assert.Equal(1, NeedActivation)
    End Sub

    <Fact>
    Public Sub IncrementLicenseUsageCountsTotalsAndAMachineOnlyWhenNamed()
        Dim Licence = LicenceObject()

        ' With no computer name, only the product totals grow: 2, 1 and 4. No machine entry is
        ' made.
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 2, 1, 4)
        Assert.Null(Licence.LicenseSummary(ProductIds.SPSQL).ActiveMachines)
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 3, ComputerName:="Host-A", SID:="s-1-5")
        ' "Host-A" and "HOST-A" land in one entry, so machine names are matched without regard to
        ' case. Limit1 totals 2 + 3 + 1 = 6, and the machine's share is 3 + 1 = 4.
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 1, ComputerName:="HOST-A")

        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Assert.Equal(6D, Summary.Limit1TotalCurrent)
        Assert.Equal(1D, Summary.Limit2TotalCurrent)
        Assert.Equal(4D, Summary.Limit3TotalCurrent)
        Assert.True(Summary.UpdatePending)
        Dim Machine = Assert.Single(Summary.ActiveMachines.Values)
        Assert.Equal(4D, Machine.Limit1Current)
        ' The SID is stored upper-cased. ActivationId stays empty because no activation row
        ' exists.
        Assert.Equal("S-1-5", Machine.SID)
        Assert.Equal(Guid.Empty, Machine.ActivationId)
    End Sub

    <Fact>
    Public Sub IncrementLicenseUsageOfNothingChangesNothing()
        Dim Licence = LicenceObject()

        ' A zero amount leaves the summary untouched: nothing pending and no machine.
        Licence.IncrementLicenseUsage(ProductIds.SPSQL, 0, ComputerName:="HOST-A")

        Assert.False(Licence.LicenseSummary(ProductIds.SPSQL).UpdatePending)
        Assert.Null(Licence.LicenseSummary(ProductIds.SPSQL).ActiveMachines)
    End Sub

    <Fact>
    Public Sub ComputeUsageFromActivationsCountsLicensedAndTemporaryMachines()
        Dim Licence = LicenceObject()
        Dim Summary = Licence.LicenseSummary(ProductIds.SPSQL)
        Summary.ActiveMachines = New Dictionary(Of String, MELRADEXLicense.MELRADEX_ActiveMachine)
        Dim Add = Sub(Name As String, Servers As Short, Workstations As Short, FromPrimary As Boolean, Licensed As Boolean)
                      Summary.ActiveMachines.Add(Name, New MELRADEXLicense.MELRADEX_ActiveMachine With {
                          .ComputerName = Name, .ServerCount = Servers, .WorkstationCount = Workstations,
                          .FromPrimaryLicense = FromPrimary, .FromTempLicense = Not FromPrimary, .IsLicensed = Licensed})
                  End Sub
        Add("A", 1, 0, True, True)
        Add("B", 0, 1, True, False)
        Add("C", 0, 1, False, False)
        Add("D", 1, 2, False, True)
        ' The stale value 9 shows that the recount resets UsedUndetermined to 0.
        Summary.UsedUndetermined = 9

        Licence.ComputeUsageFromActivations(ProductIds.SPSQL)

        ' A primary-licence machine counts only when licensed, while temp-licence machines count
        ' either way. Servers are A 1 + D 1 = 2. Workstations are C 1 + D 2 = 3, and unlicensed B
        ' is left out.
        Assert.Equal(2, Summary.UsedServers)
        Assert.Equal(3, Summary.UsedWrksta)
        Assert.Equal(0, Summary.UsedUndetermined)
    End Sub

    <Fact>
    Public Sub ProductsAllowingActivationAreThoseWithAValidCurrentLicenceWithSeats()
        Dim db = NewLicenceDB(ProductIds.SPSQL, ProductIds.VBase, ProductIds.DataSetValidator, ProductIds.SureSync50,
                              ProductIds.OutlookUtilities, ProductIds.LanguageEditor)
        AddLicence(db, ProductIds.SPSQL, 1, 0)
        AddLicence(db, ProductIds.SPSQL, 0, 2, Date.Today.AddDays(3))
        AddLicence(db, ProductIds.VBase, 0, 1, Date.Today.AddDays(-1))
        AddLicence(db, ProductIds.DataSetValidator, 1, 1, IsValid:=False)
        AddLicence(db, ProductIds.SureSync50, 1, 1)
        AddLicence(db, ProductIds.OutlookUtilities, 0, 0)
        AddLicence(db, ProductIds.LanguageEditor, 0, 1)

        ' The expected list is exactly SPSQL and LanguageEditor, in that order. Expired VBase,
        ' invalid DataSetValidator and seatless OutlookUtilities are among those excluded. A
        ' licence object with no dataset allows none.
        Assert.Equal({ProductIds.SPSQL, ProductIds.LanguageEditor}, LicenceObject(db).ProductsAllowingActivation)
        Assert.Empty(LicenceObject().ProductsAllowingActivation)
    End Sub

    <Fact>
    Public Sub FindActivationsRowMatchesTheComputerNameUnderAValidLicenceOfTheProduct()
        Dim db = NewLicenceDB(ProductIds.SPSQL, ProductIds.VBase)
        Dim Valid = AddLicence(db, ProductIds.SPSQL, 5, 5, Date.Today.AddDays(1))
        Dim Trial = AddLicence(db, ProductIds.SPSQL, 5, 5, IsTrial:=True)
        Dim Invalid = AddLicence(db, ProductIds.SPSQL, 5, 5, IsValid:=False)
        Dim Expired = AddLicence(db, ProductIds.SPSQL, 5, 5, Date.Today.AddDays(-1))
        Dim Other = AddLicence(db, ProductIds.VBase, 5, 5)
        AddActivation(db, Trial, "HOST-A", 1, 0)
        AddActivation(db, Invalid, "HOST-A", 1, 0)
        AddActivation(db, Expired, "HOST-A", 1, 0)
        AddActivation(db, Other, "HOST-A", 1, 0)
        ' The wanted row is added last under the only valid, current, non-trial SPSQL licence. Its
        ' lower-case name still matches "Host-A".
        Dim Wanted = AddActivation(db, Valid, "host-a", 1, 0)
        Dim Licence = LicenceObject(db)
        Dim Machine As New MELRADEXLicense.MELRADEX_ActiveMachine With {.ComputerName = "Host-A"}

        Assert.Same(Wanted, Licence.FindActivationsRow(ProductIds.SPSQL, Machine, db.Activations, db.Licenses))
        ' An activation row can stand in for the machine. The trial licence's HOST-A row still
        ' leads to the wanted row, not to itself.
        Assert.Same(Wanted, Licence.FindActivationsRow(ProductIds.SPSQL, db.Activations(0), db.Activations, db.Licenses))
        ' For VBase the match is the row under the VBase licence, the fourth activation added.
        Assert.Same(db.Activations(3), Licence.FindActivationsRow(ProductIds.VBase, Machine, db.Activations, db.Licenses))
        Machine.ComputerName = "HOST-B"
        Assert.Null(Licence.FindActivationsRow(ProductIds.SPSQL, Machine, db.Activations, db.Licenses))
    End Sub
End Class
