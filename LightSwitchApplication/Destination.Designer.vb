Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Partial Public NotInheritable Class Destination
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Destination, Destination.DetailsClass)

    ' Default constructor
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Destination))
        MyBase.New(entitySet)
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).Initialize(Me)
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
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of Integer)(Me, Destination.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of Integer)(Me, Destination.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property DestinationCompany() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.DestinationCompany)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.DestinationCompany, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Address1() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Address1)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Address1, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Address2() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Address2)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Address2, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Pin() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Pin)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Pin, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property PrimaryPhone() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.PrimaryPhone)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.PrimaryPhone, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property SecondaryPhone() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.SecondaryPhone)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.SecondaryPhone, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property ContactPerson() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.ContactPerson)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.ContactPerson, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Email() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Email)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.Email, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property DestinationDetail() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of String)(Me, Destination.DetailsClass.PropertySetProperties.DestinationDetail)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property CityLists() As LightSwitchApplication.CityList
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of LightSwitchApplication.CityList)(Me, Destination.DetailsClass.PropertySetProperties.CityLists)
        End Get
        Set(ByVal value As LightSwitchApplication.CityList)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of LightSwitchApplication.CityList)(Me, Destination.DetailsClass.PropertySetProperties.CityLists, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property StateList() As LightSwitchApplication.StateList
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of LightSwitchApplication.StateList)(Me, Destination.DetailsClass.PropertySetProperties.StateList)
        End Get
        Set(ByVal value As LightSwitchApplication.StateList)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).SetValue(Of LightSwitchApplication.StateList)(Me, Destination.DetailsClass.PropertySetProperties.StateList, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeaders() As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of LightSwitchApplication.OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetValue(Of LightSwitchApplication.OrderHeader)(Me, Destination.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeadersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).GetQuery(Of LightSwitchApplication.OrderHeader)(Me, Destination.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub DestinationDetail_Compute(ByRef result As String)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub CityLists_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass, Destination.DetailsClass.IImplementation, Destination.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Destination, Destination.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Destination, Destination.DetailsClass))

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, Integer).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _DestinationCompany As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Address1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Address2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Pin As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _PrimaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _SecondaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _ContactPerson As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Email As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _DestinationDetail As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, String).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _CityLists As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _StateList As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader).Data

        Public Sub New()
            MyBase.New()
        End Sub

        Shared Sub New()
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.Int32).Entry = Destination.DetailsClass.PropertySetProperties.Id
        End Sub

#Region "Entry"
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __DestinationEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Destination, Destination.DetailsClass).Entry( _
                                AddressOf __Destination_CreateNew, _
                                AddressOf __Destination_Created, _
                                AddressOf __Destination_AllowSaveWithErrors)

        Private Shared Function __Destination_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Destination)) As Destination
            Return New Destination(es)
        End Function
        Private Shared Sub __Destination_Created(ByVal e As Destination)
        End Sub
        Private Shared Function __Destination_AllowSaveWithErrors(ByVal e As Destination) As Boolean
            Return False
        End Function
#End Region

#Region "Commands"
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Destination, Destination.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property
#End Region

#Region "Methods"
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Destination, Destination.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property
#End Region

#Region "Properties"
        Public Shadows ReadOnly Property Properties() As Destination.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Destination, Destination.DetailsClass)

            Public Sub New()
                MyBase.New()
            End Sub

            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property DestinationCompany() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.DestinationCompany), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Address1() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.Address1), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Address2() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.Address2), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Pin() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.Pin), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property PrimaryPhone() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.PrimaryPhone), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property SecondaryPhone() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.SecondaryPhone), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ContactPerson() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.ContactPerson), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Email() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.Email), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property DestinationDetail() As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.DestinationDetail), Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property CityLists() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.CityLists), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList))
                End Get
            End Property

            Public ReadOnly Property StateList() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.StateList), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList))
                End Get
            End Property

            Public ReadOnly Property OrderHeaders() As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(Destination.DetailsClass.PropertySetProperties.OrderHeaders), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader))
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
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.Int32).Entry( _
                "Id", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.Int32).Data)(AddressOf _Id_Stub), _
                AddressOf _Id_ComputeIsReadOnly, _
                AddressOf _Id_Validate, _
                AddressOf _Id_GetImplementationValue, _
                AddressOf _Id_SetImplementationValue, _
                AddressOf _Id_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly DestinationCompany As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "DestinationCompany", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _DestinationCompany_Stub), _
                AddressOf _DestinationCompany_ComputeIsReadOnly, _
                AddressOf _DestinationCompany_Validate, _
                AddressOf _DestinationCompany_GetImplementationValue, _
                AddressOf _DestinationCompany_SetImplementationValue, _
                AddressOf _DestinationCompany_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Address1 As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "Address1", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _Address1_Stub), _
                AddressOf _Address1_ComputeIsReadOnly, _
                AddressOf _Address1_Validate, _
                AddressOf _Address1_GetImplementationValue, _
                AddressOf _Address1_SetImplementationValue, _
                AddressOf _Address1_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Address2 As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "Address2", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _Address2_Stub), _
                AddressOf _Address2_ComputeIsReadOnly, _
                AddressOf _Address2_Validate, _
                AddressOf _Address2_GetImplementationValue, _
                AddressOf _Address2_SetImplementationValue, _
                AddressOf _Address2_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Pin As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "Pin", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _Pin_Stub), _
                AddressOf _Pin_ComputeIsReadOnly, _
                AddressOf _Pin_Validate, _
                AddressOf _Pin_GetImplementationValue, _
                AddressOf _Pin_SetImplementationValue, _
                AddressOf _Pin_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PrimaryPhone As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "PrimaryPhone", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _PrimaryPhone_Stub), _
                AddressOf _PrimaryPhone_ComputeIsReadOnly, _
                AddressOf _PrimaryPhone_Validate, _
                AddressOf _PrimaryPhone_GetImplementationValue, _
                AddressOf _PrimaryPhone_SetImplementationValue, _
                AddressOf _PrimaryPhone_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly SecondaryPhone As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "SecondaryPhone", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _SecondaryPhone_Stub), _
                AddressOf _SecondaryPhone_ComputeIsReadOnly, _
                AddressOf _SecondaryPhone_Validate, _
                AddressOf _SecondaryPhone_GetImplementationValue, _
                AddressOf _SecondaryPhone_SetImplementationValue, _
                AddressOf _SecondaryPhone_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly ContactPerson As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "ContactPerson", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _ContactPerson_Stub), _
                AddressOf _ContactPerson_ComputeIsReadOnly, _
                AddressOf _ContactPerson_Validate, _
                AddressOf _ContactPerson_GetImplementationValue, _
                AddressOf _ContactPerson_SetImplementationValue, _
                AddressOf _ContactPerson_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Email As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "Email", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _Email_Stub), _
                AddressOf _Email_ComputeIsReadOnly, _
                AddressOf _Email_Validate, _
                AddressOf _Email_GetImplementationValue, _
                AddressOf _Email_SetImplementationValue, _
                AddressOf _Email_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly DestinationDetail As New Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, System.String).Entry( _
                "DestinationDetail", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, System.String).Data)(AddressOf _DestinationDetail_Stub), _
                AddressOf _DestinationDetail_Validate, _
                AddressOf _DestinationDetail_ComputeValue)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly CityLists As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList).Entry( _
                "CityLists", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList).Data)(AddressOf _CityLists_Stub), _
                AddressOf _CityLists_ComputeIsReadOnly, _
                AddressOf _CityLists_Validate, _
                AddressOf _CityLists_GetImplementationValue, _
                AddressOf _CityLists_SetImplementationValue, _
                AddressOf _CityLists_Refresh, _
                AddressOf _CityLists_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly StateList As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList).Entry( _
                "StateList", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList).Data)(AddressOf _StateList_Stub), _
                AddressOf _StateList_ComputeIsReadOnly, _
                AddressOf _StateList_Validate, _
                AddressOf _StateList_GetImplementationValue, _
                AddressOf _StateList_SetImplementationValue, _
                AddressOf _StateList_Refresh, _
                AddressOf _StateList_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeaders As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader).Entry( _
                "OrderHeaders", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader).Data)(AddressOf _OrderHeaders_Stub), _
                AddressOf _OrderHeaders_GetReferencedEntities, _
                AddressOf _OrderHeaders_GetEntityCollection)

#Region "Id Property"
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.Int32).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.Int32
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.Int32)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "DestinationCompany Property"
            Private Shared Sub _DestinationCompany_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._DestinationCompany, sf)
            End Sub

            Private Shared Function _DestinationCompany_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _DestinationCompany_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _DestinationCompany_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.DestinationCompany
            End Function

            Private Shared Sub _DestinationCompany_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.DestinationCompany = v
            End Sub

            Private Shared Sub _DestinationCompany_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "Address1 Property"
            Private Shared Sub _Address1_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._Address1, sf)
            End Sub

            Private Shared Function _Address1_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Address1_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address1_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.Address1
            End Function

            Private Shared Sub _Address1_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.Address1 = v
            End Sub

            Private Shared Sub _Address1_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "Address2 Property"
            Private Shared Sub _Address2_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._Address2, sf)
            End Sub

            Private Shared Function _Address2_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Address2_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address2_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.Address2
            End Function

            Private Shared Sub _Address2_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.Address2 = v
            End Sub

            Private Shared Sub _Address2_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "Pin Property"
            Private Shared Sub _Pin_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._Pin, sf)
            End Sub

            Private Shared Function _Pin_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Pin_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Pin_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.Pin
            End Function

            Private Shared Sub _Pin_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.Pin = v
            End Sub

            Private Shared Sub _Pin_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "PrimaryPhone Property"
            Private Shared Sub _PrimaryPhone_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._PrimaryPhone, sf)
            End Sub

            Private Shared Function _PrimaryPhone_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _PrimaryPhone_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _PrimaryPhone_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.PrimaryPhone
            End Function

            Private Shared Sub _PrimaryPhone_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.PrimaryPhone = v
            End Sub

            Private Shared Sub _PrimaryPhone_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "SecondaryPhone Property"
            Private Shared Sub _SecondaryPhone_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._SecondaryPhone, sf)
            End Sub

            Private Shared Function _SecondaryPhone_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _SecondaryPhone_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _SecondaryPhone_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.SecondaryPhone
            End Function

            Private Shared Sub _SecondaryPhone_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.SecondaryPhone = v
            End Sub

            Private Shared Sub _SecondaryPhone_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "ContactPerson Property"
            Private Shared Sub _ContactPerson_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._ContactPerson, sf)
            End Sub

            Private Shared Function _ContactPerson_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _ContactPerson_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ContactPerson_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.ContactPerson
            End Function

            Private Shared Sub _ContactPerson_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.ContactPerson = v
            End Sub

            Private Shared Sub _ContactPerson_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "Email Property"
            Private Shared Sub _Email_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._Email, sf)
            End Sub

            Private Shared Function _Email_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Email_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Email_GetImplementationValue(ByVal d As Destination.DetailsClass) As System.String
                Return d.ImplementationEntity.Email
            End Function

            Private Shared Sub _Email_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As System.String)
                d.ImplementationEntity.Email = v
            End Sub

            Private Shared Sub _Email_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "DestinationDetail Property"
            Private Shared Sub _DestinationDetail_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of Destination, Destination.DetailsClass, System.String).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._DestinationDetail, sf)
            End Sub

            Private Shared Sub _DestinationDetail_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _DestinationDetail_ComputeValue(ByVal e As Destination) As System.String
                Dim result As String = Nothing
                e.DestinationDetail_Compute(result)
                Return result
            End Function
#End Region
#Region "CityLists Property"
            Private Shared Sub _CityLists_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.CityList).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._CityLists, sf)
            End Sub

            Private Shared Function _CityLists_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _CityLists_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CityLists_GetImplementationValue(ByVal d As Destination.DetailsClass) As LightSwitchApplication.CityList
                Return d.GetImplementationValue(Of LightSwitchApplication.CityList, LightSwitchApplication.CityList.DetailsClass)(Destination.DetailsClass.PropertySetProperties.CityLists, d._CityLists, Function(i As Destination.DetailsClass.IImplementation) i.CityLists)
            End Function

            Private Shared Sub _CityLists_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As LightSwitchApplication.CityList)
                d.SetImplementationValue(Of LightSwitchApplication.CityList, LightSwitchApplication.CityList.DetailsClass)(Destination.DetailsClass.PropertySetProperties.CityLists, d._CityLists, Sub(i As Destination.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.CityLists = ev, v)
            End Sub

            Private Shared Sub _CityLists_Refresh(ByVal d As Destination.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.CityList)(Destination.DetailsClass.PropertySetProperties.CityLists, d._CityLists, Function(i As Destination.DetailsClass.IImplementation) i.CityLists)
            End Sub

            Private Shared Sub _CityLists_OnValueChanged(ByVal e As Destination)
                e.CityLists_Changed()
            End Sub
#End Region

#Region "StateList Property"
            Private Shared Sub _StateList_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.StateList).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._StateList, sf)
            End Sub

            Private Shared Function _StateList_ComputeIsReadOnly(ByVal e As Destination) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _StateList_Validate(ByVal e As Destination, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _StateList_GetImplementationValue(ByVal d As Destination.DetailsClass) As LightSwitchApplication.StateList
                Return d.GetImplementationValue(Of LightSwitchApplication.StateList, LightSwitchApplication.StateList.DetailsClass)(Destination.DetailsClass.PropertySetProperties.StateList, d._StateList, Function(i As Destination.DetailsClass.IImplementation) i.StateList)
            End Function

            Private Shared Sub _StateList_SetImplementationValue(ByVal d As Destination.DetailsClass, ByVal v As LightSwitchApplication.StateList)
                d.SetImplementationValue(Of LightSwitchApplication.StateList, LightSwitchApplication.StateList.DetailsClass)(Destination.DetailsClass.PropertySetProperties.StateList, d._StateList, Sub(i As Destination.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.StateList = ev, v)
            End Sub

            Private Shared Sub _StateList_Refresh(ByVal d As Destination.DetailsClass)
                d.RefreshNavigationProperty(Of LightSwitchApplication.StateList)(Destination.DetailsClass.PropertySetProperties.StateList, d._StateList, Function(i As Destination.DetailsClass.IImplementation) i.StateList)
            End Sub

            Private Shared Sub _StateList_OnValueChanged(ByVal e As Destination)
            End Sub
#End Region

#Region "OrderHeaders Property"
            Private Shared Sub _OrderHeaders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Destination.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Destination, Destination.DetailsClass, LightSwitchApplication.OrderHeader).Data), ByVal d As Destination.DetailsClass, ByVal sf As Object)
                c(d, d._OrderHeaders, sf)
            End Sub

            Private Shared Function _OrderHeaders_GetReferencedEntities(ByVal d As Destination.DetailsClass) As System.Collections.Generic.IEnumerable(Of LightSwitchApplication.OrderHeader)
                Return d.GetReferencedEntities(Of LightSwitchApplication.OrderHeader, LightSwitchApplication.OrderHeader.DetailsClass)(Destination.DetailsClass.PropertySetProperties.OrderHeaders, d._OrderHeaders)
            End Function

            Private Shared Function _OrderHeaders_GetEntityCollection(ByVal d As Destination.DetailsClass) As Global.System.Collections.IEnumerable
                Return d.ImplementationEntity.OrderHeaders
            End Function
#End Region

        End Class
#End Region

        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            Property Id() As Integer

            Property DestinationCompany() As String

            Property Address1() As String

            Property Address2() As String

            Property Pin() As String

            Property PrimaryPhone() As String

            Property SecondaryPhone() As String

            Property ContactPerson() As String

            Property Email() As String

            Property CityLists() As Microsoft.LightSwitch.Internal.IEntityImplementation

            Property StateList() As Microsoft.LightSwitch.Internal.IEntityImplementation

            ReadOnly Property OrderHeaders() As Global.System.Collections.IEnumerable

        End Interface
    End Class

End Class
