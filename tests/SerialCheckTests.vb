''' <summary>
''' Checks the reasons MELRADEX_InitV gives when it refuses a serial. Check asserts the call returns
''' False and hands back the reason written into its last argument. One test runs with no list of
''' invalidated serials. The other writes that list into a temporary application folder by pointing
''' AppContext's base directory at it, then restores the previous value in Finally so later tests
''' see the usual folder.
''' </summary>
Public Class SerialCheckTests

    Private Shared Function Check(Licence As MELRADEXLicense, Serial As String) As String
        Dim FailReason As String = ""
        Assert.False(Licence.MELRADEX_InitV(Serial, 0, 0, Date.MinValue, 0, 0, 0, "", FailReason))
        Return FailReason
    End Function

    <Fact>
    Public Sub InitVRefusesWithoutTheListOfInvalidatedSerials()
        Assert.Equal("MELRADEXInit5A.bin was not found. ", Check(LicenceObject(), "123456-12345-123456-12345-12345"))
    End Sub

    ''' <summary>The list of invalidated serials, MELRADEXInit5A.bin, lies in an application folder of the test's own.</summary>
    <Fact>
    Public Sub InitVRefusesMalformedSerialsBrokenHashesAndABrokenList()
        Dim AppFolder As String = IO.Path.Combine(Base.SharedDataFolderForProductVersion, "app") & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(AppFolder)
        ' The file holds an Integer 1, the five listed values, then a checksum. The checksum sums
        ' b Mod 7 + b \ 100 over the list: 1111 + 226 + 3333 + 445 + 558 = 5673. ChecksumError 1
        ' makes it 5674.
        Dim WriteList = Sub(ChecksumError As Integer)
                            Dim Listed As Integer() = {111111, 22222, 333333, 44444, 55555}
                            Using Writer As New IO.BinaryWriter(IO.File.Create(AppFolder & "MELRADEXInit5A.bin"))
                                Writer.Write(1)
                                Array.ForEach(Listed, Sub(Field) Writer.Write(Field))
                                Writer.Write(Listed.Sum(Function(b) b Mod 7 + b \ 100) + ChecksumError)
                            End Using
                        End Sub
        Dim Previous As Object = AppContext.GetData("APP_CONTEXT_BASE_DIRECTORY")
        AppContext.SetData("APP_CONTEXT_BASE_DIRECTORY", AppFolder)
        Try
            WriteList(0)
            Dim Licence = LicenceObject()
            Assert.Equal("Hyphen delimiter is missing. ", Check(Licence, "123456-12345"))
            Assert.Equal("Serial segment '12a456' is not numeric. ", Check(Licence, "12a456-12345-123456-12345-12345"))
            ' This serial passes the format checks, so the refusal comes from the hash comparison.
            Assert.StartsWith("Hash", Check(Licence, "123456-12345-123456-12345-12345"))
            WriteList(1)
            ' A list whose checksum is off is reported as not found. That report comes ahead of
            ' the malformed-serial reason.
            Assert.Equal("MELRADEXInit5A.bin was not found. ", Check(LicenceObject(), "123456-12345"))
        Finally
            AppContext.SetData("APP_CONTEXT_BASE_DIRECTORY", Previous)
        End Try
    End Sub
End Class
