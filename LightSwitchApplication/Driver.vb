Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

''' <summary>
''' Driver entity with one stored property, Id. Its public accessors hand every read and write to
''' EntityDetails, which routes them through the Entry registered in
''' DetailsClass.PropertySetProperties. The DetailsClass callbacks in turn call the user-code hooks
''' Driver_Created, Id_Validate and Id_Changed.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class Driver
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Driver, Driver.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        ' Passing Nothing to the set-taking constructor keeps a single construction path, so an
        ' entity made this way still runs Initialize but starts without an owning set.
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Driver))
        MyBase.New(entitySet)
        ' Attaches a DetailsClass to this instance. It must come after MyBase.New, because it
        ' works on the constructed base entity, and every construction path, __Driver_CreateNew
        ' included, reaches it.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Driver, Driver.DetailsClass).Initialize(Me)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of LightSwitchApplication.DataWorkspace)
        Get
            ' Always the running application's Current instance, whichever set holds this entity.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            ' Walks from the entity's own set to its data service and then to that service's
            ' workspace. DirectCast throws InvalidCastException if that workspace is not a
            ' LightSwitchApplication.DataWorkspace.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As Integer
        Get
            ' No field in this class holds the value. The shared Id entry's getter,
            ' _Id_GetImplementationValue, supplies it from the implementation entity.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Driver, Driver.DetailsClass).GetValue(Of Integer)(Me, Driver.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            ' Uses the same shared entry as the getter, so the write reaches
            ' _Id_SetImplementationValue through the framework rather than directly.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Driver, Driver.DetailsClass).SetValue(Of Integer)(Me, Driver.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    ' Extensibility hooks. The user-code part of the class may implement any of these.
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Driver_Created()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    ''' <summary>
    ''' Per-instance framework state for one Driver: one Data slot per property, plus typed views
    ''' over the generic base's Commands, Methods and Properties.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Driver, Driver.DetailsClass, Driver.DetailsClass.IImplementation, Driver.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Driver, Driver.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Driver, Driver.DetailsClass))

        ''' <summary>
        ''' Reached only through _Id_Stub, which hands this slot to the framework.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer).Data

        Public Sub New()
            MyBase.New()
        End Sub

        Shared Sub New()
            ' Reading one shared entry forces PropertySetProperties to build all of its entries.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer).Entry = Driver.DetailsClass.PropertySetProperties.Id
        End Sub

#Region "Entry"
        ''' <summary>
        ''' Tells the framework how to create a Driver in a set, what to run after creation, and
        ''' whether saving is allowed with errors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __DriverEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Driver, Driver.DetailsClass).Entry( _
                                AddressOf __Driver_CreateNew, _
                                AddressOf __Driver_Created, _
                                AddressOf __Driver_AllowSaveWithErrors)

        Private Shared Function __Driver_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Driver)) As Driver
            ' Goes through the set-taking constructor, so the entity is bound to es and Initialize
            ' runs.
            Return New Driver(es)
        End Function

        Private Shared Sub __Driver_Created(ByVal e As Driver)
            ' Forwards to the user-code Driver_Created partial method. With no user
            ' implementation, that method has no body and this call does nothing.
            e.Driver_Created()
        End Sub

        Private Shared Function __Driver_AllowSaveWithErrors(ByVal e As Driver) As Boolean
            ' Answering False tells the framework not to save a Driver while it has validation
            ' errors.
            Return False
        End Function
#End Region

        ''' <summary>
        ''' Shadows the base member only to give callers the Driver-typed set; the value returned is
        ''' the base class's own, and the same holds for Methods and Properties.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Driver, Driver.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Driver, Driver.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties() As Driver.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Driver, Driver.DetailsClass)

            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' TryCast gives Nothing instead of throwing if the item registered under the Id entry
            ''' is not an Integer storage property.
            ''' </summary>
            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(Driver.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Holds one shared Entry per property, each wired to its own group of static callbacks.
        ''' Reading any of these entries builds them all, which the shared constructor of
        ''' DetailsClass depends on.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' The string "Id" names the property to the framework and must match the public
            ''' property, so rename both together. Each AddressOf is bound by position to the Entry
            ''' constructor's parameters, so their order matters.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer).Entry( _
                "Id", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Driver.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer).Data)(AddressOf _Id_Stub), _
                AddressOf _Id_ComputeIsReadOnly, _
                AddressOf _Id_Validate, _
                AddressOf _Id_GetImplementationValue, _
                AddressOf _Id_SetImplementationValue, _
                AddressOf _Id_OnValueChanged)

#Region "Id Property"
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Driver.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Driver, Driver.DetailsClass, Integer).Data), ByVal d As Driver.DetailsClass, ByVal sf As Object)
                ' Hands the framework this instance's own _Id slot. A stub that passed another
                ' field would let values cross between properties.
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Driver) As Boolean
                ' Always False, so Id stays editable through the framework.
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Driver, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                ' Lets user code add results to r through Id_Validate; with no user
                ' implementation, nothing is added here.
                e.Id_Validate(r)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As Driver.DetailsClass) As Integer
                ' The implementation entity holds the stored value, and this is what the framework
                ' treats as current.
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As Driver.DetailsClass, ByVal v As Integer)
                ' Written exactly as given, with no conversion.
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Driver)
                ' Forwards to the user-code Id_Changed partial method, which does nothing unless
                ' user code implements it.
                e.Id_Changed()
            End Sub
#End Region
        End Class

        ' Shape of the stored entity behind this class. Computed properties are not stored, so
        ' they do not appear here; references are seen as IEntityImplementation.
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            ''' <summary>
            ''' Name and type must line up with the public Id property, because
            ''' _Id_GetImplementationValue and _Id_SetImplementationValue read and write this member
            ''' directly.
            ''' </summary>
            Property Id() As Integer
        End Interface
    End Class
End Class
