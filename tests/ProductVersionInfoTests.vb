Imports System.Runtime.Serialization

Public Class ProductVersionInfoTests

    Private Shared Function Sample() As ProductVersionInfo
        ' The support end date is given as UTC, and two flags are combined with Or.
        Return New ProductVersionInfo With {
            .ProductIntId = ProductIds.SPSQL, .MajorVersion = 4, .MinorVersion = 1, .CurrentVersion = 2, .CurrentRelease = 7,
            .CurrentVersionString = "4.1.2", .UpdateURL = "https://updates.example/spsql",
            .SupportEndDate = New Date(2028, 3, 31, 0, 0, 0, DateTimeKind.Utc), .Message = "Upgrade soon",
            .Flags = ProductVersionInfo.ProductVersionInfo_Flags.NewerProductCodeAvailable Or ProductVersionInfo.ProductVersionInfo_Flags.InternalBuild}
    End Function

    <Fact>
    Public Sub SupportEndDateIsKeptAsAnUnspecifiedDate()
        Dim Info = Sample()

        ' Setting the date drops its Utc kind but keeps the same date and time.
        Assert.Equal(DateTimeKind.Unspecified, Info.SupportEndDate.Kind)
        Assert.Equal(New Date(2028, 3, 31), Info.SupportEndDate)
    End Sub

    <Fact>
    Public Sub ToStringListsTheVersionOnTwoLines()
        ' Combined flags print as "A, B". The date uses the current culture's short date format,
        ' so the expected text is built with the same {:d} format.
        Assert.Equal("ProductVersionInfo ProductIntId=SPSQL, Maj.Min.Ver.Rel=4.1.2.7, CurrentVersionString=4.1.2, " &
                     "Flags=NewerProductCodeAvailable, InternalBuild" & Environment.NewLine &
                     $"SupportEndDate={New Date(2028, 3, 31):d}, UpdateURL=https://updates.example/spsql, Message=Upgrade soon",
                     Sample().ToString)
    End Sub

    <Fact>
    Public Sub RoundTripsThroughItsDataContract()
        Dim Serializer As New DataContractSerializer(GetType(ProductVersionInfo))
        Dim Stream As New IO.MemoryStream
        Serializer.WriteObject(Stream, Sample())
        ' The stream is rewound so ReadObject starts at the written XML.
        Stream.Position = 0

        Dim Read = CType(Serializer.ReadObject(Stream), ProductVersionInfo)

        Assert.Equal(Sample().ToString, Read.ToString)
        ' Even after the round trip the date comes back with Unspecified kind.
        Assert.Equal(DateTimeKind.Unspecified, Read.SupportEndDate.Kind)
    End Sub
End Class
