''' <summary>
''' Gives the app a typed handle to the running application and defines a data workspace with one
''' data service, ApplicationData. Reading the workspace's ApplicationData property goes through the
''' details layer, which looks up a shared registration entry. That entry holds a stub delegate that
''' hands framework code the per-instance backing field. The workspace property, PropertySet and the
''' stub all key on the same shared entry object in PropertySetProperties, so every new data service
''' needs a matching entry, field and stub.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCode()>
Friend Module Application

    Public ReadOnly Property Current As Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' TryCast yields Nothing instead of throwing when the current application is not typed
            ' to this DataWorkspace, so callers must handle a Nothing result.
            Return TryCast(Global.Microsoft.LightSwitch.Framework.Base.ApplicationProvider.Current, Global.Microsoft.LightSwitch.IApplication(Of DataWorkspace))
        End Get
    End Property

End Module

<Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
<Global.System.Diagnostics.DebuggerNonUserCode()>
Public NotInheritable Class DataWorkspace
    Inherits Global.Microsoft.LightSwitch.Framework.Base.DataWorkspace(Of DataWorkspace, DataWorkspace.DetailsClass)

    Public Sub New()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property ApplicationData As Global.LightSwitchApplication.ApplicationData
        Get
            ' The value comes from the base details GetValue, keyed by the shared ApplicationData
            ' entry. Creating and keeping the service instance happens in that framework call, not
            ' in this class.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DataWorkspace.DetailsClass).GetValue(Of Global.LightSwitchApplication.ApplicationData)(Me, DataWorkspace.DetailsClass.PropertySetProperties.ApplicationData)
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DataWorkspace.DetailsClass, DataWorkspace.DetailsClass.PropertySet)

        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ApplicationData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Data

        Shared Sub New()
            ' Reading this shared field makes PropertySetProperties initialize, so the
            ' ApplicationData entry exists as soon as DetailsClass is first touched rather
            ' than on first property access. The local initializeEntry is never used. The
            ' read is the whole point of this line.
            Dim initializeEntry As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Entry = DataWorkspace.DetailsClass.PropertySetProperties.ApplicationData
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows gives back the same object as the base Properties but typed as PropertySet, so
        ''' callers get the ApplicationData accessor without casting.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As DataWorkspace.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspacePropertySet(Of DataWorkspace, DataWorkspace.DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property ApplicationData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData)
                Get
                    ' The item is looked up with the same shared entry that the workspace property
                    ' uses. TryCast returns Nothing if the stored item is not of this exact
                    ' generic type.
                    Return TryCast(MyBase.GetItem(DataWorkspace.DetailsClass.PropertySetProperties.ApplicationData), Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData))
                End Get
            End Property

        End Class

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ApplicationData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Entry("ApplicationData", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DataWorkspace.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Data)(AddressOf PropertySetProperties._ApplicationData_Stub))

            <Global.System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' A shared method cannot hold instance state, so the framework passes the details
            ''' instance d along with its callback c and an opaque sf argument.
            ''' </summary>
            Private Shared Sub _ApplicationData_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DataWorkspace.DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DataWorkspace.DetailsClass, Global.LightSwitchApplication.ApplicationData).Data), ByVal d As DataWorkspace.DetailsClass, ByVal sf As Object)
                ' The callback receives d's own private field. This access compiles because
                ' PropertySetProperties is nested inside DetailsClass.
                c(d, d._ApplicationData, sf)
            End Sub

        End Class

    End Class

End Class
