' Describes one product version entry as a serializable data contract: its version numbers,
' support end date, update location, message and flags. ToString gives a two-line summary for
' logs.
Imports System.Runtime.Serialization
Imports System.Text
Imports MELRADEXStdBaseLib.MELRADEXBase

Namespace NorriVik
    <DataContract>
    Public Class ProductVersionInfo
        ''' <summary>
        ''' Backing field for SupportEndDate; it always holds an Unspecified-kind date because only
        ''' the setter writes it.
        ''' </summary>
        Private _SupportEndDate As Date

        <DataMember(Order:=1)>
        Public Property ProductIntId As ProductIds
        <DataMember(Order:=2)>
        Public Property MajorVersion As Short
        <DataMember(Order:=3)>
        Public Property MinorVersion As Short
        <DataMember(Order:=4)>
        Public Property CurrentVersion As Short
        <DataMember(Order:=5)>
        Public Property CurrentRelease As Short
        <DataMember(Order:=6)>
        Public Property CurrentVersionString As String
        <DataMember(Order:=7)>
        Public Property UpdateURL As String
        <DataMember(Order:=8)>
        Public Property SupportEndDate As Date
            Get
                Return _SupportEndDate
            End Get
            Set(value As Date)
                ' Dropping the kind makes the serializer write the date without a UTC or local
                ' offset, so it is read back as written rather than shifted by the reader's time
                ' zone.
                _SupportEndDate = Date.SpecifyKind(value, DateTimeKind.Unspecified)
            End Set
        End Property
        <DataMember(Order:=9)>
        Public Property Message As String
        <DataMember(Order:=10)>
        Public Property Flags As ProductVersionInfo_Flags
        ''' <summary>
        ''' The values are bit flags that combine: a Flags value of 3 has both bits set, and
        ''' ToString prints it as NewerProductCodeAvailable, InternalBuild.
        ''' </summary>
        <Flags>
        Public Enum ProductVersionInfo_Flags
            None = 0
            NewerProductCodeAvailable = 1
            InternalBuild = 2       'Set in ProductVersionInfo when entry is for an internal build (i.e. not for public release)
        End Enum
        Public Sub New()
        End Sub
        Public Overrides Function ToString() As String
            Dim Msg As New StringBuilder(2048)
            Msg.AppendFormat("ProductVersionInfo ProductIntId={0}", ProductIntId)
            Msg.AppendFormat(", Maj.Min.Ver.Rel={0}.{1}.{2}.{3}", MajorVersion, MinorVersion, CurrentVersion, CurrentRelease)
            Msg.AppendFormat(", CurrentVersionString={0}", CurrentVersionString)
            Msg.AppendFormat(", Flags={0}", Flags)
            Msg.AppendLine()
            ' The d format prints only the date part, using the current culture's short date
            ' pattern.
            Msg.AppendFormat("SupportEndDate={0:d}", SupportEndDate)
            Msg.AppendFormat(", UpdateURL={0}", UpdateURL)
            Msg.AppendFormat(", Message={0}", Message)
            Return Msg.ToString
        End Function

    End Class
End Namespace
