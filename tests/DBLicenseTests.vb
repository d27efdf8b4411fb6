''' <summary>
''' Builds licence databases through the shared helpers and round-trips them through DBLicense's
''' XML. It checks that typed columns, parent rows found by relation and child activations read
''' back, and that an activation's deactivation date and display text follow its validity.
''' </summary>
Public Class DBLicenseTests

    <Fact>
    Public Sub LicenceXmlReadsBackThroughTypedRowsAndRelations()
        ' Two products are added, so the read-back table must hold both, even though only SPSQL
        ' has a licence.
        Dim db = NewLicenceDB(ProductIds.SPSQL, ProductIds.VBase)
        Dim Licence = AddLicence(db, ProductIds.SPSQL, 2, 5, New Date(2027, 6, 30), IsTrial:=True)
        AddActivation(db, Licence, "HOST-A", 1, 0)
        Dim Xml As String = db.GetXml

        Dim Read As New DBLicense
        Read.ReadXml(New IO.StringReader(Xml))

        Dim ReadLicence = Read.Licenses(0)
        Assert.Equal(CInt(ProductIds.SPSQL), ReadLicence.ProductIntId)
        Assert.Equal(2, ReadLicence.ServerCount)
        Assert.Equal(5, ReadLicence.WorkstationCount)
        Assert.Equal(New Date(2027, 6, 30), ReadLicence.Expiration)
        Assert.True(ReadLicence.IsTrial)
        Assert.Equal("SPSQL Suite", ReadLicence.ProductsRow.ProductFullName)
        Assert.Equal("Test group", ReadLicence.LicenseGroupsRow.GroupName)
        ' The package's group row must be the very same object as the group read back, not just an
        ' equal one, which proves the relation was rebuilt on ReadXml.
        Assert.Same(Read.LicenseGroups(0), Read.LicensePackages(0).LicenseGroupsRow)
        Assert.Equal("HOST-A", Assert.Single(ReadLicence.GetActivationsRows()).SystemIdValue1)
        Assert.Same(ReadLicence, Read.Activations(0).LicensesRow)
        Assert.Equal(2, Read.Products.Count)
        ' Writing the read-back set must give identical XML, so reading loses nothing that GetXml
        ' wrote.
        Assert.Equal(Xml, Read.GetXml)
    End Sub

    <Fact>
    Public Sub ActivationShowsItsDeactivationOnlyWhenInvalid()
        Dim db = NewLicenceDB(ProductIds.SPSQL)
        Dim Licence = AddLicence(db, ProductIds.SPSQL, 1, 1)
        Dim Valid = AddActivation(db, Licence, "HOST-A", 1, 0)
        Dim Deactivated = AddActivation(db, Licence, "HOST-B", 0, 1, IsValid:=False)

        ' A valid activation has no deactivation; it reports the database zero date and displays
        ' only its activation date, in short date format.
        Assert.Equal(DBDateZero, Valid.DeactivationDate)
        Assert.Equal($"{Valid.ActivationDate:d}", Valid.ActDeactDateDisplay)
        ' An invalid activation takes its last alter date as its deactivation date and displays it
        ' behind "Deact: ".
        Assert.Equal(Deactivated.AlterDate, Deactivated.DeactivationDate)
        Assert.Equal($"Deact: {Deactivated.AlterDate:d}", Deactivated.ActDeactDateDisplay)
    End Sub
End Class
