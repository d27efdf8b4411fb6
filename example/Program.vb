' The library's one short example: what a product does with NorriVik4 when it starts.
'   dotnet run --project example -- [licence file] [temp licence file] [trial file] [audit file]
' The files are named as LoadLicenses takes them: the first two in the product's shared data folder,
' the trial file in the application folder, the audit file by its full path.
Imports MELRADEXStdBaseLib
Imports NorriVik

Module Program
    Function Main(Args As String()) As Integer
        Dim Files As String() = {"NorriVik4.lic", "NorriVik4Temp.lic", "NorriVik4Trial.lic",
                                 IO.Path.Combine(IO.Path.GetTempPath(), "NorriVik4Audit.lic")}
        Array.Copy(Args, Files, Math.Min(Args.Length, Files.Length))
        Dim Base As New MELRADEXBase("NorriVik4Example", MELRADEXBase.ProductIds.SPSQL, "4.0.0", "4.0.0.0", False)
        Dim Licence As MELRADEXLicense = Nothing

        Dim Done As Boolean =
            Run("SetConnectionString", Sub() MELRADEXLicense.SetConnectionString(Base, "Data Source=localhost;Initial Catalog=MELRADEXLicense;Integrated Security=True")) AndAlso
            Run("New MELRADEXLicense", Sub() Licence = New MELRADEXLicense(Base)) AndAlso
            Run($"LoadLicenses {String.Join(", ", Files)}", Sub() Licence.LoadLicenses(Files(0), Files(1), Files(2), Files(3))) AndAlso
            Run("UseLicense as a workstation", Sub() Licence.UseLicense(False)) AndAlso
            Run("FormatLicenseSummary", Sub() Console.Write(Summary(Licence))) AndAlso
            Run("SaveLicenseChangesToFile", Sub() Licence.SaveLicenseChangesToFile(Files(0), Files(1), Files(3)))
        If Not Done Then Console.WriteLine("The steps after a refusal were not run.")
        Return If(Done, 0, 1)
    End Function

    Private Function Run(Name As String, [Step] As Action) As Boolean
        Try
            [Step]()
            Console.WriteLine($"{Name}: done")
            Return True
        Catch ex As Exception
            Dim Where = New StackTrace(ex).GetFrames.Select(Function(f) f.GetMethod).First(Function(m) m.DeclaringType.Assembly IsNot GetType(Object).Assembly)
            Console.WriteLine($"{Name}: refused in {Where.DeclaringType.Name}.{Where.Name}, {ex.GetType.Name}: {ex.Message}")
            Return False
        End Try
    End Function

    ''' <summary>The summary of the loaded licence, with its activated machines.</summary>
    Private Function Summary(Licence As MELRADEXLicense) As String
        Dim LicenseDB As New DBLicense
        LicenseDB.ReadXml(New IO.StringReader(Licence.PrimaryLicenseXML))
        Return Licence.FormatLicenseSummary(LicenseDB, LicenseDB.Products, True)
    End Function
End Module
