Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Partial Public NotInheritable Class Carrier
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Carrier, Carrier.DetailsClass)

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Carrier))
        MyBase.New(entitySet)
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).Initialize(Me)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of LightSwitchApplication.DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As Integer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).GetValue(Of Integer)(Me, Carrier.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).SetValue(Of Integer)(Me, Carrier.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property RegistrationNumber() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).GetValue(Of String)(Me, Carrier.DetailsClass.PropertySetProperties.RegistrationNumber)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).SetValue(Of String)(Me, Carrier.DetailsClass.PropertySetProperties.RegistrationNumber, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property RegisteredRTO() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).GetValue(Of String)(Me, Carrier.DetailsClass.PropertySetProperties.RegisteredRTO)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).SetValue(Of String)(Me, Carrier.DetailsClass.PropertySetProperties.RegisteredRTO, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property TruckOwner() As LightSwitchApplication.TruckOwner
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).GetValue(Of LightSwitchApplication.TruckOwner)(Me, Carrier.DetailsClass.PropertySetProperties.TruckOwner)
        End Get
        Set(ByVal value As LightSwitchApplication.TruckOwner)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).SetValue(Of LightSwitchApplication.TruckOwner)(Me, Carrier.DetailsClass.PropertySetProperties.TruckOwner, value)
        End Set
    End Property

    ' Extensibility hooks. The user-code part of the class may implement any of these.
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Carrier_Created()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub RegistrationNumber_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub RegistrationNumber_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub RegisteredRTO_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub RegisteredRTO_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TruckOwner_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub TruckOwner_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass, Carrier.DetailsClass.IImplementation, Carrier.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Carrier, Carrier.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Carrier, Carrier.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _RegistrationNumber As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _RegisteredRTO As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _TruckOwner As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner).Data

        Public Sub New()
            MyBase.New()
        End Sub

        Shared Sub New()
            ' Reading one shared entry forces PropertySetProperties to build all of its entries.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer).Entry = Carrier.DetailsClass.PropertySetProperties.Id
        End Sub

#Region "Entry"
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __CarrierEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Carrier, Carrier.DetailsClass).Entry( _
                                AddressOf __Carrier_CreateNew, _
                                AddressOf __Carrier_Created, _
                                AddressOf __Carrier_AllowSaveWithErrors)

        Private Shared Function __Carrier_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Carrier)) As Carrier
            Return New Carrier(es)
        End Function

        Private Shared Sub __Carrier_Created(ByVal e As Carrier)
            e.Carrier_Created()
        End Sub

        Private Shared Function __Carrier_AllowSaveWithErrors(ByVal e As Carrier) As Boolean
            Return False
        End Function
#End Region

        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Carrier, Carrier.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Carrier, Carrier.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties() As Carrier.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Carrier, Carrier.DetailsClass)

            Public Sub New()
                MyBase.New()
            End Sub

            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(Carrier.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property RegistrationNumber() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Carrier.DetailsClass.PropertySetProperties.RegistrationNumber), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property RegisteredRTO() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Carrier.DetailsClass.PropertySetProperties.RegisteredRTO), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property TruckOwner() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner)
                Get
                    Return TryCast(MyBase.GetItem(Carrier.DetailsClass.PropertySetProperties.TruckOwner), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner))
                End Get
            End Property
        End Class

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()
                MyBase.New()
            End Sub

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer).Entry( _
                "Id", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer).Data)(AddressOf _Id_Stub), _
                AddressOf _Id_ComputeIsReadOnly, _
                AddressOf _Id_Validate, _
                AddressOf _Id_GetImplementationValue, _
                AddressOf _Id_SetImplementationValue, _
                AddressOf _Id_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly RegistrationNumber As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Entry( _
                "RegistrationNumber", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data)(AddressOf _RegistrationNumber_Stub), _
                AddressOf _RegistrationNumber_ComputeIsReadOnly, _
                AddressOf _RegistrationNumber_Validate, _
                AddressOf _RegistrationNumber_GetImplementationValue, _
                AddressOf _RegistrationNumber_SetImplementationValue, _
                AddressOf _RegistrationNumber_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly RegisteredRTO As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Entry( _
                "RegisteredRTO", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data)(AddressOf _RegisteredRTO_Stub), _
                AddressOf _RegisteredRTO_ComputeIsReadOnly, _
                AddressOf _RegisteredRTO_Validate, _
                AddressOf _RegisteredRTO_GetImplementationValue, _
                AddressOf _RegisteredRTO_SetImplementationValue, _
                AddressOf _RegisteredRTO_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly TruckOwner As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner).Entry( _
                "TruckOwner", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner).Data)(AddressOf _TruckOwner_Stub), _
                AddressOf _TruckOwner_ComputeIsReadOnly, _
                AddressOf _TruckOwner_Validate, _
                AddressOf _TruckOwner_GetImplementationValue, _
                AddressOf _TruckOwner_SetImplementationValue, _
                AddressOf _TruckOwner_Refresh, _
                AddressOf _TruckOwner_OnValueChanged)

#Region "Id Property"
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, Integer).Data), ByVal d As Carrier.DetailsClass, ByVal sf As Object)
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Carrier) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Carrier, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.Id_Validate(r)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As Carrier.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As Carrier.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Carrier)
                e.Id_Changed()
            End Sub
#End Region

#Region "RegistrationNumber Property"
            Private Shared Sub _RegistrationNumber_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data), ByVal d As Carrier.DetailsClass, ByVal sf As Object)
                c(d, d._RegistrationNumber, sf)
            End Sub

            Private Shared Function _RegistrationNumber_ComputeIsReadOnly(ByVal e As Carrier) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _RegistrationNumber_Validate(ByVal e As Carrier, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.RegistrationNumber_Validate(r)
            End Sub

            Private Shared Function _RegistrationNumber_GetImplementationValue(ByVal d As Carrier.DetailsClass) As String
                Return d.ImplementationEntity.RegistrationNumber
            End Function

            Private Shared Sub _RegistrationNumber_SetImplementationValue(ByVal d As Carrier.DetailsClass, ByVal v As String)
                d.ImplementationEntity.RegistrationNumber = v
            End Sub

            Private Shared Sub _RegistrationNumber_OnValueChanged(ByVal e As Carrier)
                e.RegistrationNumber_Changed()
            End Sub
#End Region

#Region "RegisteredRTO Property"
            Private Shared Sub _RegisteredRTO_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Carrier, Carrier.DetailsClass, String).Data), ByVal d As Carrier.DetailsClass, ByVal sf As Object)
                c(d, d._RegisteredRTO, sf)
            End Sub

            Private Shared Function _RegisteredRTO_ComputeIsReadOnly(ByVal e As Carrier) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _RegisteredRTO_Validate(ByVal e As Carrier, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.RegisteredRTO_Validate(r)
            End Sub

            Private Shared Function _RegisteredRTO_GetImplementationValue(ByVal d As Carrier.DetailsClass) As String
                Return d.ImplementationEntity.RegisteredRTO
            End Function

            Private Shared Sub _RegisteredRTO_SetImplementationValue(ByVal d As Carrier.DetailsClass, ByVal v As String)
                d.ImplementationEntity.RegisteredRTO = v
            End Sub

            Private Shared Sub _RegisteredRTO_OnValueChanged(ByVal e As Carrier)
                e.RegisteredRTO_Changed()
            End Sub
#End Region

#Region "TruckOwner Property"
            Private Shared Sub _TruckOwner_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Carrier.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Carrier, Carrier.DetailsClass, LightSwitchApplication.TruckOwner).Data), ByVal d As Carrier.DetailsClass, ByVal sf As Object)
                c(d, d._TruckOwner, sf)
            End Sub

            Private Shared Function _TruckOwner_ComputeIsReadOnly(ByVal e As Carrier) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _TruckOwner_Validate(ByVal e As Carrier, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.TruckOwner_Validate(r)
            End Sub

            Private Shared Function _TruckOwner_GetImplementationValue(ByVal d As Carrier.DetailsClass) As LightSwitchApplication.TruckOwner
                Return d.GetImplementationValue(Of LightSwitchApplication.TruckOwner, LightSwitchApplication.TruckOwner.DetailsClass)(Carrier.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Function(i As Carrier.DetailsClass.IImplementation) i.TruckOwner)
            End Function

            Private Shared Sub _TruckOwner_SetImplementationValue(ByVal d As Carrier.DetailsClass, ByVal v As LightSwitchApplication.TruckOwner)
                d.SetImplementationValue(Of LightSwitchApplication.TruckOwner, LightSwitchApplication.TruckOwner.DetailsClass)(Carrier.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Sub(i As Carrier.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.TruckOwner = ev, v)
            End Sub

            Private Shared Sub _TruckOwner_Refresh(ByVal d As Carrier.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.TruckOwner)(Carrier.DetailsClass.PropertySetProperties.TruckOwner, d._TruckOwner, Function(i As Carrier.DetailsClass.IImplementation) i.TruckOwner)
            End Sub

            Private Shared Sub _TruckOwner_OnValueChanged(ByVal e As Carrier)
                e.TruckOwner_Changed()
            End Sub
#End Region
        End Class

        ' Shape of the stored entity behind this class. Computed properties are not stored, so
        ' they do not appear here; references are seen as IEntityImplementation.
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Id() As Integer
            Property RegistrationNumber() As String
            Property RegisteredRTO() As String
            Property TruckOwner() As Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface
    End Class
End Class
