' Stand-in for the maker's Windows base library MELRADEXStdBaseWLib, which no registry serves.
' It holds only the members that NorriVik4 calls, each doing its work with .NET's own classes.
Namespace MELRADEXStdBaseWLib
    Public Class MELRADEXBaseW
        ''' <summary>The system's text for an API error number.</summary>
        Public Shared Function DecodeAPIError(ErrNumber As Integer) As String
            Return New ComponentModel.Win32Exception(ErrNumber).Message
        End Function
    End Class

    Public Class MachineName
        Public Shared ReadOnly Property LocalMachine As New MachineName

        Public ReadOnly Property ComputerName As String
            Get
                Return Environment.MachineName
            End Get
        End Property
    End Class
End Namespace
