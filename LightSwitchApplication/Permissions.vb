' Exposes the application's permission names: the full read-only list, taken from the LightSwitch
' security runtime, and the security-administration permission as a constant.
Option Strict Off

<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public Module Permissions

    ''' <summary>
    ''' Each read delegates to ApplicationPermissions.AllPermissions; this module keeps no copy of
    ''' its own.
    ''' </summary>
    Public ReadOnly Property AllPermissions As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        Get
            Return Microsoft.LightSwitch.Security.ApplicationPermissions.AllPermissions
        End Get
    End Property
    Public Const SecurityAdministration As String = "Microsoft.LightSwitch.Security:SecurityAdministration"

End Module
