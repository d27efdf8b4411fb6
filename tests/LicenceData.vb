''' <summary>
''' Licence datasets built for the tests: one package and group of an organisation, its products,
''' and the licences and activations each test adds.
''' </summary>
Friend Module LicenceData
    ''' <summary>
    ''' This id must stay numeric, because LicenceObject converts the package OrgId with CInt.
    ''' </summary>
    Friend Const OrgId As String = "1042"
    ''' <summary>
    ''' The stamp lives at module level and keeps rising across all tests in the run, so rows from
    ''' different tests never share a creation date.
    ''' </summary>
    Private s_Stamp As Date = New Date(2026, 1, 5)

    ''' <summary>A distinct creation date for each row, so that rows ordered by it keep the order they were added in.</summary>
    Private Function NextStamp() As Date
        s_Stamp = s_Stamp.AddMinutes(1)
        Return s_Stamp
    End Function

    Friend Function NewLicenceDB(PrimaryProduct As ProductIds, ParamArray OtherProducts As ProductIds()) As DBLicense
        Dim db As New DBLicense
        ' Only the primary product is flagged primary, and its id is stored on the group row.
        Dim Primary = AddProduct(db, PrimaryProduct, True)
        For Each Other As ProductIds In OtherProducts
            AddProduct(db, Other, False)
        Next
        Dim Group = db.LicenseGroups.AddLicenseGroupsRow(Guid.NewGuid, "contact", OrgId, "Test group", Primary.ProductId,
                                                         CInt(PrimaryProduct), 0, "tester", NextStamp(), "tester", NextStamp())
        ' The package belongs to the group made just before. TempLicenceTests overwrites its OrgId
        ' to stand in for another organisation.
        db.LicensePackages.AddLicensePackagesRow(Guid.NewGuid, Group, 1, OrgId, "Test Org", "contact", "", "", "",
                                                 NextStamp(), "", "", OrgId, "tester", NextStamp(), "", 0, DBDateZero)
        Return db
    End Function

    Private Function AddProduct(db As DBLicense, Id As ProductIds, Primary As Boolean) As DBLicense.ProductsRow
        Return db.Products.AddProductsRow(Guid.NewGuid, CInt(Id), Id.ToString, Id.ToString & " Suite", "P", 0, True,
                                          False, False, False, Primary, 0, "", "", "", "tester", NextStamp(), "tester", NextStamp())
    End Function

    Friend Function ProductRow(db As DBLicense, Id As ProductIds) As DBLicense.ProductsRow
        ' This builds a DataTable.Select filter such as "ProductIntId=5" and takes the first
        ' match. If the product was never added to db, the result array is empty and indexing (0)
        ' throws.
        Return CType(db.Products.Select("ProductIntId=" & CInt(Id))(0), DBLicense.ProductsRow)
    End Function

    ''' <summary>A licence of the product; an Expiration of Nothing is a permanent licence.</summary>
    Friend Function AddLicence(db As DBLicense, Id As ProductIds, Servers As Integer, Workstations As Integer,
                               Optional Expiration As Date = Nothing, Optional IsTrial As Boolean = False,
                               Optional IsValid As Boolean = True, Optional ActivationRequired As Boolean = False,
                               Optional TempLicenseDays As Short = 0, Optional Limit1Total As Decimal = 0) As DBLicense.LicensesRow
        ' An omitted Date arrives as Date.MinValue, which equals Nothing, and is replaced by
        ' DBDateZero.
        If Expiration = Nothing Then Expiration = DBDateZero
        ' The licence hangs on db.LicenseGroups(0), so NewLicenceDB must have built db first.
        Return db.Licenses.AddLicensesRow(Guid.NewGuid, db.LicenseGroups(0), ProductRow(db, Id), CInt(Id), OrgId, OrgId, OrgId,
                                          Servers, Workstations, 0, 0, Expiration, "", "", 0, 0, IsTrial, IsValid,
                                          ActivationRequired, False, False, TempLicenseDays, 0, Limit1Total, 0, 0, 0, 0, 0,
                                          "", 0, "tester", NextStamp(), "tester", NextStamp(), 0, 0, 0)
    End Function

    ''' <summary>An activation of a machine, known by its computer name (system id type 1), under the licence.</summary>
    Friend Function AddActivation(db As DBLicense, Licence As DBLicense.LicensesRow, ComputerName As String,
                                  Servers As Short, Workstations As Short, Optional IsValid As Boolean = True,
                                  Optional Expiration As Date = Nothing) As DBLicense.ActivationsRow
        If Expiration = Nothing Then Expiration = DBDateZero
        ' The activation date (2026-02-01) and the last date (2026-03-01) are fixed. SummaryTests
        ' prints them as the "activated on" and "Deactivated ... on" dates.
        Return db.Activations.AddActivationsRow(Guid.NewGuid, Licence, IsValid, Servers, Workstations,
                                                1, 0, 0, 0, 0, ComputerName, "", "", "", "",
                                                0, 0, 0, New Date(2026, 2, 1), Expiration, 0, "tester", "tester", New Date(2026, 3, 1))
    End Function
End Module

Friend Module LicenceXml
    ''' <summary>
    ''' This parses licence XML, such as TempLicenseXML, into a fresh dataset so its rows can be
    ''' inspected.
    ''' </summary>
    Friend Function ReadLicence(Xml As String) As DBLicense
        Dim db As New DBLicense
        db.ReadXml(New IO.StringReader(Xml))
        Return db
    End Function
End Module
