' Defines the TruckOwner entity: contact fields, a computed display name, single references to a
' CityList and a StateList, and collections of Carrier and OrderHeader entities. No public
' property on TruckOwner stores a value itself. Each getter or setter calls the shared
' EntityDetails GetValue, SetValue or GetQuery helper with a static entry from
' DetailsClass.PropertySetProperties. Each entry bundles delegates that hand the helper one
' instance's Data field, move raw values to and from the backing IImplementation object, and run
' read-only, validation, change and compute hooks. The DetailsClass shared constructor forces all
' entries to exist, and the TruckOwner constructor runs EntityDetails.Initialize right after base
' construction.
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Base

''' <summary>
''' Sealed entity type. The base EntityObject is closed over TruckOwner and its own nested
''' DetailsClass, which types the base Details object and all the EntityDetails helpers below to
''' this exact pair.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class TruckOwner
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of TruckOwner, TruckOwner.DetailsClass)

#Region ".ctor"

    ''' <summary>
    ''' Parameterless constructor. It passes Nothing as the entity set to the other constructor, so
    ''' the instance starts with no owning EntitySet while still running the same initialization
    ''' steps.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New()
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Constructor called by __TruckOwner_CreateNew, which supplies the EntitySet that the new
    ''' instance is built against.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of TruckOwner))
        ' VB requires MyBase.New to be the first statement, so the base EntityObject is fully
        ' built before Initialize works on this instance on the next line.
        MyBase.New(entitySet)
        ' Runs EntityDetails initialization for this instance, typed to TruckOwner and
        ' DetailsClass. Every property accessor below goes through helpers on the same
        ' EntityDetails(Of TruckOwner, DetailsClass) type, and this call always completes inside
        ' the constructor, before any caller can reach those accessors.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).Initialize(Me)
    End Sub

#End Region

    ''' <summary>
    ''' Returns the running application, typed to this project's DataWorkspace, through the shared
    ''' Application.Current. The SuppressMessage attribute only silences a code-analysis rule about
    ''' private members with no callers.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Gives the data workspace this particular entity belongs to, as opposed to a global one.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Walks four hops: from this entity's Details to its EntitySet, from there to the
            ' set's DataService, and from the service's Details to the owning DataWorkspace. The
            ' result therefore depends on the entity set the instance was built against.
            Return Me.Details.EntitySet.Details.DataService.Details.DataWorkspace
        End Get
    End Property

    ''' <summary>
    ''' Integer key. Like every storage property below, its getter and setter hold no value of their
    ''' own. They pass Me and the static Id entry to the EntityDetails helpers, which use that
    ''' entry's delegates to reach this instance's _Id data and the implementation object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Id() As Integer
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of Integer)(Me, TruckOwner.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            ' Example: owner.Id = 5 calls SetValue(Of Integer) with the Id entry and 5. That entry
            ' carries _Id_Stub, _Id_SetImplementationValue and _Id_OnValueChanged, which give the
            ' helper the _Id slot, the path to ImplementationEntity.Id and the change hook.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of Integer)(Me, TruckOwner.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    ''' <summary>
    ''' Last-name text. OwnerName_Compute reads it, so the computed OwnerName depends on this value
    ''' and takes it as its first part.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property LastName() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.LastName)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.LastName, value)
        End Set
    End Property

    ''' <summary>
    ''' First-name text, used as the second part of the computed OwnerName after a single space.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property FirstName() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.FirstName)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.FirstName, value)
        End Set
    End Property

    ''' <summary>
    ''' First address line, stored as plain text through the Address1 entry. No rule is added here,
    ''' because _Address1_Validate leaves its results builder empty.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Address1() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Address1)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Address1, value)
        End Set
    End Property

    ''' <summary>
    ''' Second address line. It uses the same storage path as Address1 but is keyed by its own
    ''' Address2 entry, so the two values live in separate Data slots and separate implementation
    ''' members.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Address2() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Address2)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Address2, value)
        End Set
    End Property

    ''' <summary>
    ''' Pin is held as a String rather than a number, so any leading zeros or non-digit characters
    ''' in a value are kept exactly as assigned.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Pin() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Pin)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Pin, value)
        End Set
    End Property

    ''' <summary>
    ''' Primary phone number as free text. The String type puts no format on it, and its validator
    ''' adds nothing.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property PrimaryPhone() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.PrimaryPhone)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.PrimaryPhone, value)
        End Set
    End Property

    ''' <summary>
    ''' Secondary phone number, independent of PrimaryPhone. Each has its own entry, Data field and
    ''' IImplementation member.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property SecondaryPhone() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.SecondaryPhone)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.SecondaryPhone, value)
        End Set
    End Property

    ''' <summary>
    ''' E-mail address as text. No format check is made in this class, because _Email_Validate adds
    ''' nothing to its builder.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property Email() As String
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Email)
        End Get
        Set(ByVal value As String)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.Email, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only with no setter. The value comes from the OwnerName computed entry, whose compute
    ''' delegate calls OwnerName_Compute on this entity instead of reading a stored value.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property OwnerName() As String
        Get
            ' GetValue(Of String) with the computed entry yields the name built by
            ' OwnerName_Compute. For example, LastName "Ab" and FirstName "Cd" give "Ab Cd".
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of String)(Me, TruckOwner.DetailsClass.PropertySetProperties.OwnerName)
        End Get
    End Property

    ''' <summary>
    ''' Reference to a single CityList entity. On the implementation side this value is an
    ''' IEntityImplementation, so the entry's get and set delegates convert through DetailsClass
    ''' helpers instead of reading ImplementationEntity directly as the scalar properties do.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property CityList() As CityList
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of CityList)(Me, TruckOwner.DetailsClass.PropertySetProperties.CityList)
        End Get
        Set(ByVal value As CityList)
            ' Assigning here goes through SetValue with the CityList entry. That entry's change
            ' delegate, _CityList_OnValueChanged, calls CityList_Changed on this entity.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of CityList)(Me, TruckOwner.DetailsClass.PropertySetProperties.CityList, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to a single StateList entity, handled like CityList except that its change
    ''' delegate calls nothing on the entity.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property StateList() As StateList
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of StateList)(Me, TruckOwner.DetailsClass.PropertySetProperties.StateList)
        End Get
        Set(ByVal value As StateList)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).SetValue(Of StateList)(Me, TruckOwner.DetailsClass.PropertySetProperties.StateList, value)
        End Set
    End Property

    ''' <summary>
    ''' Related Carrier entities, returned as an EntityCollection. The property is read-only, so
    ''' callers use the collection object the helper returns rather than assigning one.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property Carriers() As Microsoft.LightSwitch.Framework.EntityCollection(Of Carrier)
        Get
            ' GetValue(Of Carrier) receives the Carriers collection entry, and its result is
            ' returned as EntityCollection(Of Carrier).
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of Carrier)(Me, TruckOwner.DetailsClass.PropertySetProperties.Carriers)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same Carriers entry as the Carriers property, but GetQuery returns an
    ''' IDataServiceQueryable, so callers can compose a query over the related carriers instead of
    ''' taking the collection.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property CarriersQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetQuery(Of Carrier)(Me, TruckOwner.DetailsClass.PropertySetProperties.Carriers)
        End Get
    End Property

    ''' <summary>
    ''' Related OrderHeader entities, read through the OrderHeaders collection entry in the same way
    ''' as Carriers.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property OrderHeaders() As Microsoft.LightSwitch.Framework.EntityCollection(Of OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetValue(Of OrderHeader)(Me, TruckOwner.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    ''' <summary>
    ''' Queryable counterpart of OrderHeaders. Both members share one entry, so they describe the
    ''' same relationship.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property OrderHeadersQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).GetQuery(Of OrderHeader)(Me, TruckOwner.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    ''' <summary>
    ''' Compute hook for OwnerName, called from _OwnerName_ComputeValue. That caller passes a String
    ''' set to Nothing and returns whatever this sub leaves in result. EditorBrowsable Advanced
    ''' keeps it out of ordinary IntelliSense lists.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)>
    Private Sub OwnerName_Compute(ByRef result As String)
        ' VB's + on two Strings concatenates and treats Nothing as empty. LastName "Ab" with
        ' FirstName Nothing therefore yields "Ab " with a trailing space, and both Nothing yields
        ' a single space. Firstname binds to FirstName because VB identifiers are
        ' case-insensitive.
        result = LastName + " " + Firstname
    End Sub

    ''' <summary>
    ''' Change hook for CityList, reached through _CityList_OnValueChanged. Its body is empty, so a
    ''' CityList change triggers no further work here.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)>
    Private Sub CityList_Changed()
    End Sub

    ''' <summary>
    ''' Per-entity details object. It holds one Data field per property, and through its generic
    ''' base, which is parameterized with IImplementation, PropertySet and the command and method
    ''' sets, it exposes typed views of those sets for TruckOwner.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass, TruckOwner.DetailsClass.IImplementation, TruckOwner.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of TruckOwner, TruckOwner.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of TruckOwner, TruckOwner.DetailsClass))

#Region "Definition"

        ''' <summary>
        ''' Shared constructor. VB runs the shared field initializer for __TruckOwnerEntry first,
        ''' then this body.
        ''' </summary>
        Shared Sub New()
            ' Reading one shared field of PropertySetProperties makes the runtime run that class's
            ' shared initializers. Every entry from Id to OrderHeaders therefore exists before
            ' this shared constructor finishes. The local variable is never read.
            Dim initializeEntry = PropertySetProperties.Id
        End Sub

        ''' <summary>
        ''' Shared entry for the entity type itself, bundling three callbacks: a factory that builds
        ''' a TruckOwner for a given EntitySet, a hook run once one is created, and a predicate
        ''' deciding whether saving with errors is allowed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __TruckOwnerEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of TruckOwner, TruckOwner.DetailsClass).Entry(New Func(Of Microsoft.LightSwitch.Framework.EntitySet(Of TruckOwner), TruckOwner)(AddressOf __TruckOwner_CreateNew), New Action(Of TruckOwner)(AddressOf __TruckOwner_Created), New Func(Of TruckOwner, Boolean)(AddressOf __TruckOwner_AllowSaveWithErrors))
#End Region

        ''' <summary>
        ''' Per-instance storage slot for Id. _Id_Stub hands this field to framework callbacks,
        ''' which is how the single static Id entry reaches the value of one particular entity.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer).Data
        ''' <summary>
        ''' The slots for the remaining scalar properties follow the same pattern, and each is
        ''' handed out only by its own _X_Stub in PropertySetProperties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _LastName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _FirstName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Address1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Address2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Pin As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _PrimaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _SecondaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Email As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        ''' <summary>
        ''' Computed-property slot, typed as EntityComputedProperty Data rather than storage Data.
        ''' It is tied to the OwnerName computed entry and to no IImplementation member.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OwnerName As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data
        ''' <summary>
        ''' Reference slots for CityList and StateList use EntityReferenceProperty Data. The Get,
        ''' Set and Refresh helpers receive them together with their entries.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _CityList As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _StateList As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList).Data
        ''' <summary>
        ''' Collection slots for Carriers and OrderHeaders, passed to GetReferencedEntities together
        ''' with their collection entries.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Carriers As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier).Data
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader).Data

        ''' <summary>
        ''' Factory registered in __TruckOwnerEntry. It calls the public constructor with es, so
        ''' every entity made this way also runs EntityDetails.Initialize.
        ''' </summary>
        Private Shared Function __TruckOwner_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of TruckOwner)) As TruckOwner
            Return New TruckOwner(es)
        End Function

        ''' <summary>
        ''' Creation hook from __TruckOwnerEntry. It is empty, so no default values are set on a new
        ''' TruckOwner here.
        ''' </summary>
        Private Shared Sub __TruckOwner_Created(ByVal e As TruckOwner)
        End Sub

        Private Shared Function __TruckOwner_AllowSaveWithErrors(ByVal e As TruckOwner) As Boolean
            ' This callback always answers False.
            ' The entity entry never reports that a TruckOwner may be saved while it has
            ' validation errors.
            Return False
        End Function


        ''' <summary>
        ''' Public parameterless constructor with no body. All per-instance Data fields start at
        ''' their type defaults.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base Commands with the concrete EntityCommandSet type and returns
        ''' MyBase.Commands unchanged, so callers get the typed set without a cast.
        ''' </summary>
        Public Overloads ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of TruckOwner, TruckOwner.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same pattern for Methods: it returns MyBase.Methods typed as this entity's
        ''' EntityMethodSet.
        ''' </summary>
        Public Overloads ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of TruckOwner, TruckOwner.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Returns MyBase.Properties as the nested PropertySet, whose members look up each
        ''' property's runtime object by its entry.
        ''' </summary>
        Public Overloads ReadOnly Property Properties() As TruckOwner.DetailsClass.PropertySet
            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over one entity's property objects. Each member calls GetItem with a static
        ''' entry from PropertySetProperties and casts the result to the matching property class.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), EditorBrowsable(EditorBrowsableState.Never)>
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of TruckOwner, TruckOwner.DetailsClass)

            Public Sub New()
            End Sub

            ''' <summary>
            ''' Id as an EntityStorageProperty of Integer, found through the Id entry.
            ''' </summary>
            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer)
                Get
                    ' TryCast returns Nothing instead of throwing when GetItem yields an object of
                    ' another type, so a type mismatch surfaces as a Nothing property rather than
                    ' an exception.
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property LastName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.LastName), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property FirstName As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.FirstName), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Address1 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Address1), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Address2 As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Address2), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Pin As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Pin), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property PrimaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.PrimaryPhone), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property SecondaryPhone As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.SecondaryPhone), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Email As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Email), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' OwnerName is exposed as an EntityComputedProperty rather than a storage property,
            ''' matching the computed entry it is looked up by.
            ''' </summary>
            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property OwnerName As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OwnerName), Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' CityList and StateList come back as EntityReferenceProperty objects, the class used
            ''' here for single-entity navigation.
            ''' </summary>
            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property CityList As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.CityList), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property StateList As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.StateList), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList))
                End Get
            End Property

            ''' <summary>
            ''' Carriers and OrderHeaders come back as EntityCollectionProperty objects, keyed by
            ''' their collection entries.
            ''' </summary>
            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property Carriers As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Carriers), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier))
                End Get
            End Property

            <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public ReadOnly Property OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeaders), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Static catalogue with one entry per property. Each entry names its property and wires
        ''' the delegates the EntityDetails helpers call. The fields are Shared ReadOnly, so all
        ''' TruckOwner instances share the same entry objects and differ only in their Data fields.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), EditorBrowsable(EditorBrowsableState.Never)>
        Friend Class PropertySetProperties
            ''' <summary>
            ''' Storage entry for Id. Its constructor arguments are, in order: the property name,
            ''' the stub exposing _Id, the read-only test, the validator, the getter and setter on
            ''' ImplementationEntity, and the change hook. Every later storage entry uses the same
            ''' order.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer).Entry("Id", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer).Data)(AddressOf _Id_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _Id_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Id_Validate), New Func(Of TruckOwner.DetailsClass, Integer)(AddressOf _Id_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, Integer)(AddressOf _Id_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _Id_OnValueChanged))

            ''' <summary>
            ''' Stub for the Id entry. It calls c back with the details object d, d's own _Id slot
            ''' and the opaque sf argument, so shared code can reach one instance's data without
            ''' knowing the field name.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, Integer).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' Returns False, so this callback never makes Id read-only. The same holds for
            ''' every other _X_ComputeIsReadOnly function in this class.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            ''' <summary>
            ''' Validator for Id. It adds nothing to r, so Id yields no validation results from this
            ''' class, and each _X_Validate below is empty in the same way.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads the raw Id from d's backing implementation object, bypassing the entity-level
            ''' accessors.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            ''' <summary>
            ''' Writes v to the backing implementation object's Id. It pairs with
            ''' _Id_GetImplementationValue as the entry's setter.
            ''' </summary>
            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub
            ''' <summary>
            ''' Change hook for Id, with an empty body.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Storage entry for LastName, with the same argument order as Id but typed to String.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly LastName As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("LastName", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _LastName_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _LastName_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _LastName_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _LastName_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _LastName_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _LastName_OnValueChanged))

            ''' <summary>
            ''' Passes d._LastName to the callback, so LastName data lands in this instance's own
            ''' slot, separate from FirstName's.
            ''' </summary>
            Private Shared Sub _LastName_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._LastName, sf)
            End Sub

            Private Shared Function _LastName_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _LastName_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads LastName straight from ImplementationEntity. The string getters for FirstName
            ''' through Email use this same one-line form.
            ''' </summary>
            Private Shared Function _LastName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.LastName
            End Function

            ''' <summary>
            ''' Writes v unchanged to the implementation object. Nothing, empty text and duplicates
            ''' are passed through as given, and no trimming or checks happen here.
            ''' </summary>
            Private Shared Sub _LastName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.LastName = v
            End Sub
            Private Shared Sub _LastName_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' FirstName entry. OwnerName_Compute reads FirstName, but this entry's change hook is
            ''' empty, so nothing in this class itself recomputes OwnerName when FirstName changes.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly FirstName As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("FirstName", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _FirstName_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _FirstName_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _FirstName_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _FirstName_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _FirstName_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _FirstName_OnValueChanged))

            Private Shared Sub _FirstName_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._FirstName, sf)
            End Sub

            Private Shared Function _FirstName_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _FirstName_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _FirstName_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.FirstName
            End Function

            Private Shared Sub _FirstName_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.FirstName = v
            End Sub
            Private Shared Sub _FirstName_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Address1 entry, wired the same way as LastName, with its own stub, validator and
            ''' implementation accessors.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Address1 As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("Address1", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _Address1_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _Address1_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Address1_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _Address1_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _Address1_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _Address1_OnValueChanged))

            Private Shared Sub _Address1_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Address1, sf)
            End Sub

            Private Shared Function _Address1_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _Address1_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address1_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Address1
            End Function

            Private Shared Sub _Address1_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Address1 = v
            End Sub
            Private Shared Sub _Address1_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Address2 entry, same shape as Address1, but bound to _Address2 and
            ''' ImplementationEntity.Address2.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Address2 As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("Address2", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _Address2_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _Address2_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Address2_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _Address2_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _Address2_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _Address2_OnValueChanged))

            Private Shared Sub _Address2_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Address2, sf)
            End Sub

            Private Shared Function _Address2_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _Address2_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address2_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Address2
            End Function

            Private Shared Sub _Address2_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Address2 = v
            End Sub
            Private Shared Sub _Address2_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Pin entry. Its String getter and setter copy the text as is, so no numeric parsing
            ''' happens anywhere on this path.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Pin As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("Pin", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _Pin_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _Pin_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Pin_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _Pin_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _Pin_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _Pin_OnValueChanged))

            Private Shared Sub _Pin_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Pin, sf)
            End Sub

            Private Shared Function _Pin_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _Pin_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Pin_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Pin
            End Function

            Private Shared Sub _Pin_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Pin = v
            End Sub
            Private Shared Sub _Pin_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' PrimaryPhone entry, same six-delegate storage layout.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PrimaryPhone As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("PrimaryPhone", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _PrimaryPhone_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _PrimaryPhone_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _PrimaryPhone_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _PrimaryPhone_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _PrimaryPhone_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _PrimaryPhone_OnValueChanged))

            Private Shared Sub _PrimaryPhone_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PrimaryPhone, sf)
            End Sub

            Private Shared Function _PrimaryPhone_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _PrimaryPhone_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _PrimaryPhone_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.PrimaryPhone
            End Function

            Private Shared Sub _PrimaryPhone_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.PrimaryPhone = v
            End Sub
            Private Shared Sub _PrimaryPhone_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' SecondaryPhone entry, separate from PrimaryPhone in both its Data slot and its
            ''' implementation member.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly SecondaryPhone As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("SecondaryPhone", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _SecondaryPhone_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _SecondaryPhone_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _SecondaryPhone_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _SecondaryPhone_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _SecondaryPhone_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _SecondaryPhone_OnValueChanged))

            Private Shared Sub _SecondaryPhone_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._SecondaryPhone, sf)
            End Sub

            Private Shared Function _SecondaryPhone_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _SecondaryPhone_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _SecondaryPhone_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.SecondaryPhone
            End Function

            Private Shared Sub _SecondaryPhone_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.SecondaryPhone = v
            End Sub
            Private Shared Sub _SecondaryPhone_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Email entry, the last scalar storage entry in the catalogue.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Email As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("Email", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _Email_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _Email_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _Email_Validate), New Func(Of TruckOwner.DetailsClass, String)(AddressOf _Email_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, String)(AddressOf _Email_SetImplementationValue), New Action(Of TruckOwner)(AddressOf _Email_OnValueChanged))

            Private Shared Sub _Email_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Email, sf)
            End Sub

            Private Shared Function _Email_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _Email_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Email_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.Email
            End Function

            Private Shared Sub _Email_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.Email = v
            End Sub
            Private Shared Sub _Email_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Computed entry for OwnerName. After the name it takes only a stub for _OwnerName, a
            ''' validator and a compute function. It gets no implementation getter or setter,
            ''' read-only test or change hook, because no IImplementation member backs it.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OwnerName As New Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Entry("OwnerName", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data)(AddressOf _OwnerName_Stub), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _OwnerName_Validate), New Func(Of TruckOwner, String)(AddressOf _OwnerName_ComputeValue))

            ''' <summary>
            ''' Hands this instance's _OwnerName computed slot to the callback, in the same way as
            ''' the storage stubs.
            ''' </summary>
            Private Shared Sub _OwnerName_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of TruckOwner, TruckOwner.DetailsClass, String).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OwnerName, sf)
            End Sub

            Private Shared Sub _OwnerName_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Compute delegate. It adapts the Func(Of TruckOwner, String) the entry expects to the
            ''' ByRef parameter of OwnerName_Compute on the entity.
            ''' </summary>
            Private Shared Function _OwnerName_ComputeValue(ByVal e As TruckOwner) As String
                ' Starts as Nothing, and whatever OwnerName_Compute assigns through its ByRef
                ' parameter replaces it before the return.
                Dim result As String = Nothing
                ' Calls a Private member of TruckOwner, which is allowed because
                ' PropertySetProperties is nested inside TruckOwner.
                e.OwnerName_Compute(result)
                Return result
            End Function

            ''' <summary>
            ''' Reference entry for CityList. Compared with a storage entry, it adds a Refresh
            ''' delegate before the change hook, for eight arguments in all. Its getter and setter
            ''' go through helpers because the implementation side holds an IEntityImplementation.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly CityList As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList).Entry("CityList", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList).Data)(AddressOf _CityList_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _CityList_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _CityList_Validate), New Func(Of TruckOwner.DetailsClass, CityList)(AddressOf _CityList_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, CityList)(AddressOf _CityList_SetImplementationValue), New Action(Of TruckOwner.DetailsClass)(AddressOf _CityList_Refresh), New Action(Of TruckOwner)(AddressOf _CityList_OnValueChanged))

            Private Shared Sub _CityList_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, CityList).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CityList, sf)
            End Sub

            Private Shared Function _CityList_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _CityList_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CityList_GetImplementationValue(ByVal d As DetailsClass) As CityList
                ' Asks d to resolve the CityList for the implementation value selected by the
                ' lambda i.CityList, with the entry and the _CityList slot as context, and returns
                ' it typed as CityList.
                Return d.GetImplementationValue(Of CityList, CityList.DetailsClass)(CityList, d._CityList, Function(i) i.CityList)
            End Function

            Private Shared Sub _CityList_SetImplementationValue(ByVal d As DetailsClass, ByVal v As CityList)
                ' Hands v to d.SetImplementationValue with a lambda that writes the value ev,
                ' supplied by the helper, into i.CityList. The implementation member is set
                ' through this lambda rather than from v directly.
                d.SetImplementationValue(Of CityList, CityList.DetailsClass)(CityList, d._CityList, Sub(i, ev) i.CityList = ev, v)
            End Sub

            Private Shared Sub _CityList_Refresh(ByVal d As DetailsClass)
                ' Refresh delegate. It gives RefreshNavigationProperty the same entry, slot and
                ' i.CityList selector that the getter uses, so both work on one navigation.
                d.RefreshNavigationProperty(Of CityList)(CityList, d._CityList, Function(i) i.CityList)
            End Sub
            ''' <summary>
            ''' This is the only change hook in PropertySetProperties that calls into TruckOwner. It
            ''' forwards to the private CityList_Changed.
            ''' </summary>
            Private Shared Sub _CityList_OnValueChanged(ByVal e As TruckOwner)
                e.CityList_Changed()
            End Sub

            ''' <summary>
            ''' StateList entry, the same eight-argument reference layout as CityList.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly StateList As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList).Entry("StateList", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList).Data)(AddressOf _StateList_Stub), New Func(Of TruckOwner, Boolean)(AddressOf _StateList_ComputeIsReadOnly), New Action(Of TruckOwner, Microsoft.LightSwitch.EntityValidationResultsBuilder)(AddressOf _StateList_Validate), New Func(Of TruckOwner.DetailsClass, StateList)(AddressOf _StateList_GetImplementationValue), New Action(Of TruckOwner.DetailsClass, StateList)(AddressOf _StateList_SetImplementationValue), New Action(Of TruckOwner.DetailsClass)(AddressOf _StateList_Refresh), New Action(Of TruckOwner)(AddressOf _StateList_OnValueChanged))

            Private Shared Sub _StateList_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of TruckOwner, TruckOwner.DetailsClass, StateList).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._StateList, sf)
            End Sub

            Private Shared Function _StateList_ComputeIsReadOnly(ByVal e As TruckOwner) As Boolean
                Return False
            End Function

            Private Shared Sub _StateList_Validate(ByVal e As TruckOwner, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _StateList_GetImplementationValue(ByVal d As DetailsClass) As StateList
                ' Same conversion as _CityList_GetImplementationValue, using the StateList entry,
                ' the _StateList slot and i.StateList.
                Return d.GetImplementationValue(Of StateList, StateList.DetailsClass)(StateList, d._StateList, Function(i) i.StateList)
            End Function

            Private Shared Sub _StateList_SetImplementationValue(ByVal d As DetailsClass, ByVal v As StateList)
                ' Same write path as CityList, using the lambda that sets i.StateList to the
                ' helper-supplied ev.
                d.SetImplementationValue(Of StateList, StateList.DetailsClass)(StateList, d._StateList, Sub(i, ev) i.StateList = ev, v)
            End Sub

            Private Shared Sub _StateList_Refresh(ByVal d As DetailsClass)
                ' Refreshes the StateList navigation with the same entry, slot and selector as its
                ' getter.
                d.RefreshNavigationProperty(Of StateList)(StateList, d._StateList, Function(i) i.StateList)
            End Sub
            ''' <summary>
            ''' Empty, unlike _CityList_OnValueChanged, so a StateList change calls no hook on
            ''' TruckOwner.
            ''' </summary>
            Private Shared Sub _StateList_OnValueChanged(ByVal e As TruckOwner)
            End Sub

            ''' <summary>
            ''' Collection entry for Carriers. After the name and stub it takes only two functions:
            ''' one yields the referenced Carrier entities, the other the raw collection from
            ''' ImplementationEntity. No setter, read-only test or validator is wired.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Carriers As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier).Entry("Carriers", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier).Data)(AddressOf _Carriers_Stub), New Func(Of TruckOwner.DetailsClass, IEnumerable(Of Carrier))(AddressOf _Carriers_GetReferencedEntities), New Func(Of TruckOwner.DetailsClass, System.Collections.IEnumerable)(AddressOf _Carriers_GetEntityCollection))

            Private Shared Sub _Carriers_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, Carrier).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                ' Exposes this instance's _Carriers collection slot to the callback.
                c.Invoke(d, d._Carriers, sf)
            End Sub

            Private Shared Function _Carriers_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of Carrier)
                ' Builds the Carrier sequence through d.GetReferencedEntities, using the Carriers
                ' entry and the _Carriers slot and typed with Carrier.DetailsClass.
                Return d.GetReferencedEntities(Of Carrier, Carrier.DetailsClass)(Carriers, d._Carriers)
            End Function

            Private Shared Function _Carriers_GetEntityCollection(ByVal d As DetailsClass) As System.Collections.IEnumerable
                ' Returns the implementation object's Carriers as a non-generic IEnumerable,
                ' matching IImplementation.Carriers.
                Return d.ImplementationEntity.Carriers
            End Function

            ''' <summary>
            ''' OrderHeaders collection entry, wired exactly like Carriers but typed to OrderHeader.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderHeaders As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader).Entry("OrderHeaders", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Stub), New Func(Of TruckOwner.DetailsClass, IEnumerable(Of OrderHeader))(AddressOf _OrderHeaders_GetReferencedEntities), New Func(Of TruckOwner.DetailsClass, System.Collections.IEnumerable)(AddressOf _OrderHeaders_GetEntityCollection))

            Private Shared Sub _OrderHeaders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of TruckOwner.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of TruckOwner, TruckOwner.DetailsClass, OrderHeader).Data), ByVal d As TruckOwner.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderHeaders, sf)
            End Sub

            Private Shared Function _OrderHeaders_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of OrderHeader)
                ' Builds the OrderHeader sequence from the OrderHeaders entry and this instance's
                ' _OrderHeaders slot.
                Return d.GetReferencedEntities(Of OrderHeader, OrderHeader.DetailsClass)(OrderHeaders, d._OrderHeaders)
            End Function

            Private Shared Function _OrderHeaders_GetEntityCollection(ByVal d As DetailsClass) As System.Collections.IEnumerable
                ' Returns the implementation object's OrderHeaders as a non-generic IEnumerable.
                Return d.ImplementationEntity.OrderHeaders
            End Function

        End Class

        ''' <summary>
        ''' Contract for the object behind ImplementationEntity. It lists the nine scalar storage
        ''' properties, the two references as IEntityImplementation, and the two collections as
        ''' read-only IEnumerable. OwnerName is absent because it has no implementation getter or
        ''' setter.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' Integer key, read and written by _Id_GetImplementationValue and
            ''' _Id_SetImplementationValue.
            ''' </summary>
            Property Id As Integer
            Property LastName As String
            Property FirstName As String
            Property Address1 As String
            Property Address2 As String
            Property Pin As String
            Property PrimaryPhone As String
            Property SecondaryPhone As String
            Property Email As String

            ''' <summary>
            ''' References are untyped IEntityImplementation here. In this class, only the selector
            ''' and setter lambdas of the CityList and StateList helpers read or write them.
            ''' </summary>
            Property CityList As Microsoft.LightSwitch.Internal.IEntityImplementation
            Property StateList As Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' Read-only, non-generic collection returned by _Carriers_GetEntityCollection.
            ''' </summary>
            ReadOnly Property Carriers As System.Collections.IEnumerable

            ''' <summary>
            ''' Read-only, non-generic collection returned by _OrderHeaders_GetEntityCollection.
            ''' </summary>
            ReadOnly Property OrderHeaders As System.Collections.IEnumerable

        End Interface

    End Class

End Class
