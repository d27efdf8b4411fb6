'------------------------------------------------------------------------------
' My.Resources of NorriVik4: the entries of Resources.resx.
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The maker's public key that licence signatures are checked with.</summary>
        Friend ReadOnly Property MELRADEXLicenseKeyPublic() As String
            Get
                Return ResourceManager.GetString("MELRADEXLicenseKeyPublic")
            End Get
        End Property
    End Module
End Namespace
