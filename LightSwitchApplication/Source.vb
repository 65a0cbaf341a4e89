' Defines the Source entity: stored contact fields, a computed label, one link each to a CityList
' and a StateList, and a collection of OrderHeader rows, all built on the LightSwitch entity
' framework. The public properties on Source keep no values of their own. Each getter and setter
' calls EntityDetails.GetValue or SetValue with a shared Entry from PropertySetProperties. Each
' Entry bundles delegates that hand the framework this instance's Data field in DetailsClass,
' answer read-only and validation questions, and read or write the matching member of the
' IImplementation object behind the entity. DetailsClass's shared constructor registers the entity
' entry and forces all the property entries to be built. SourceDetail is produced on request by
' SourceDetail_Compute from SourceCompany and the linked CityList.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Sealed entity type. The generic arguments of EntityObject tie it to its own DetailsClass, where
''' the framework finds the per-instance property state and the shared property entries that the
''' accessors below pass on every call.
''' </summary>
<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class Source
    Inherits EntityObject(Of Source, Source.DetailsClass)

    ''' <summary>
    ''' Chains into the entity-set constructor, so the Initialize call there also runs on this path.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        ' An entity built this way starts with no entity set.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Builds an entity that belongs to entitySet. __Source_CreateNew uses this overload when the
    ''' framework asks the entity entry for a new Source.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As EntitySet(Of Source))
        MyBase.New(entitySet)
        ' VB requires the base constructor call to come first, so Initialize runs second. It
        ' connects this instance to its DetailsClass, and the GetValue and SetValue calls in every
        ' accessor below go through the details it sets up.
        EntityDetails(Of Source, Source.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Gives the entity a typed handle on the running application by returning the shared
    ''' Application.Current, typed as IApplication(Of DataWorkspace).
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As IApplication(Of DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Walks from this entity to its entity set, then to that set's data service, then to the
    ''' service's workspace. CType then converts the result and throws InvalidCastException if the
    ''' workspace cannot be converted to this DataWorkspace type.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' Key field. The getter and setter pass the shared entry PropertySetProperties.Id, so reads
    ''' and writes reach the value through _Id_GetImplementationValue and
    ''' _Id_SetImplementationValue, never through a field of Source.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As Int32
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of Int32)(Me, Source.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Int32)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of Int32)(Me, Source.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    ''' <summary>
    ''' Company name. It is also the first part of the SourceDetail label, so changing it changes
    ''' what SourceDetail_Compute produces.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property SourceCompany() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.SourceCompany)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.SourceCompany, value)
        End Set
    End Property

    ''' <summary>
    ''' Same storage pattern as Id, with a String value. The read-only and validation hooks wired
    ''' for Address1 add no rule, so this class puts no check on the string, Nothing included,
    ''' before it reaches SetValue.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Address1() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Address1)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Address1, value)
        End Set
    End Property

    ''' <summary>
    ''' Second address line, stored and read through the Address2 entry in the same way as Address1.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Address2() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Address2)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Address2, value)
        End Set
    End Property

    ''' <summary>
    ''' Pin is held as a String rather than a number, so leading zeros and any characters pass
    ''' through unchanged. This class adds no format check.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Pin() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Pin)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Pin, value)
        End Set
    End Property

    ''' <summary>
    ''' The phone fields are plain strings with no format rule in this class. PrimaryPhone and
    ''' SecondaryPhone each have their own entry and storage slot, so setting one leaves the other
    ''' as it was.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public Property PrimaryPhone() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.PrimaryPhone)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.PrimaryPhone, value)
        End Set
    End Property

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public Property SecondaryPhone() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.SecondaryPhone)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.SecondaryPhone, value)
        End Set
    End Property

    ''' <summary>
    ''' Contact name, stored like the other strings through its own entry.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property ContactPerson() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.ContactPerson)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.ContactPerson, value)
        End Set
    End Property

    ''' <summary>
    ''' Email is a String, and _Email_Validate adds nothing, so this class enforces no address
    ''' format.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public Property Email() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Email)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.Email, value)
        End Set
    End Property

    ''' <summary>
    ''' No setter. The value comes from the SourceDetail computed entry, whose compute delegate runs
    ''' SourceDetail_Compute on this entity.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public ReadOnly Property SourceDetail() As String
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of String)(Me, Source.DetailsClass.PropertySetProperties.SourceDetail)
        End Get
    End Property

    ''' <summary>
    ''' Link to one CityList. GetValue resolves it through _CityList_GetImplementationValue, and
    ''' SourceDetail_Compute reads its City, treating a missing link as no city.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property CityList() As Global.LightSwitchApplication.CityList
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of Global.LightSwitchApplication.CityList)(Me, Source.DetailsClass.PropertySetProperties.CityList)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.CityList)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of Global.LightSwitchApplication.CityList)(Me, Source.DetailsClass.PropertySetProperties.CityList, value)
        End Set
    End Property

    ''' <summary>
    ''' Link to one StateList, wired the same way as CityList. SourceDetail_Compute does not read
    ''' it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property StateList() As Global.LightSwitchApplication.StateList
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of Global.LightSwitchApplication.StateList)(Me, Source.DetailsClass.PropertySetProperties.StateList)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.StateList)
            EntityDetails(Of Source, Source.DetailsClass).SetValue(Of Global.LightSwitchApplication.StateList)(Me, Source.DetailsClass.PropertySetProperties.StateList, value)
        End Set
    End Property

    ''' <summary>
    ''' Many side of the OrderHeader relation. Because it passes the collection entry, GetValue
    ''' hands back an EntityCollection(Of OrderHeader) rather than a single value.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public ReadOnly Property OrderHeaders() As EntityCollection(Of OrderHeader)
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetValue(Of OrderHeader)(Me, Source.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    ''' <summary>
    ''' Same relation as OrderHeaders but read through GetQuery. This gives an IDataServiceQueryable
    ''' that callers can shape further, instead of the collection object.
    ''' </summary>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <DebuggerNonUserCode()> _
    Public ReadOnly Property OrderHeadersQuery() As IDataServiceQueryable(Of OrderHeader)
        Get
            Return EntityDetails(Of Source, Source.DetailsClass).GetQuery(Of OrderHeader)(Me, Source.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    ''' <summary>
    ''' Called only by _SourceDetail_ComputeValue, which passes a local set to Nothing and returns
    ''' whatever this method assigns. The parameter is ByRef so the label flows back through the
    ''' argument.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub SourceDetail_Compute(ByRef result As String)
        ' Builds the display label as the company name, one space, then the city name, for
        ' example "Hill Traders" and "Leeds" give "Hill Traders Leeds". With no CityList linked the
        ' label ends with the space. A company that is Nothing counts as an empty string
        ' under &, so the label then starts with the space.
        result = SourceCompany & " " & Me.CityList?.City
    End Sub

    ''' <summary>
    ''' Companion object the framework pairs with each Source. Its instance fields hold the state of
    ''' every property, and its nested PropertySetProperties holds the shared entries that say how
    ''' to reach that state.
    ''' </summary>
    <DebuggerNonUserCode()> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass

        Inherits EntityDetails(Of Source, Source.DetailsClass, Source.DetailsClass.IImplementation, Source.DetailsClass.PropertySet, EntityCommandSet(Of Source, Source.DetailsClass), EntityMethodSet(Of Source, Source.DetailsClass))

        ''' <summary>
        ''' Entity-level entry, created once in the shared constructor from the factory, the
        ''' creation hook and the save-with-errors hook below.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __SourceEntry As EntityDetails(Of Source, Source.DetailsClass).Entry

        ''' <summary>
        ''' Per-instance state for Id. Code reaches it only through _Id_Stub, which hands it to
        ''' framework callbacks.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Id As EntityStorageProperty(Of Source, Source.DetailsClass, Int32).Data

        ''' <summary>
        ''' Each storage field from here to _Email follows the same rule as _Id: one Data per
        ''' property, reached only by its matching _Stub method.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _SourceCompany As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Address1 As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Address2 As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Pin As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _PrimaryPhone As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _SecondaryPhone As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _ContactPerson As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Email As EntityStorageProperty(Of Source, Source.DetailsClass, String).Data

        ''' <summary>
        ''' Computed-property state rather than stored state. SourceDetail has no value on the
        ''' implementation side, only what its compute delegate returns.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _SourceDetail As EntityComputedProperty(Of Source, Source.DetailsClass, String).Data

        ''' <summary>
        ''' Reference state for CityList. It is passed together with the CityList entry to the
        ''' framework's get, set and refresh helpers.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _CityList As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList).Data

        ''' <summary>
        ''' Reference state for StateList, used with the StateList entry in the same three helpers.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _StateList As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList).Data

        ''' <summary>
        ''' Collection state for OrderHeaders. It is passed with the OrderHeaders entry to
        ''' GetReferencedEntities.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _OrderHeaders As EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader).Data

        ''' <summary>
        ''' Runs once for the type, before DetailsClass's shared members are first used.
        ''' </summary>
        Shared Sub New()
            ' Registers how to make a Source for a given entity set, what to do right after
            ' creation, and whether saving with errors is allowed.
            __SourceEntry = New EntityDetails(Of Source, Source.DetailsClass).Entry(AddressOf __Source_CreateNew, AddressOf __Source_Created, AddressOf __Source_AllowSaveWithErrors)
            ' The local is not read afterward. Reading PropertySetProperties.Id forces that
            ' class's shared field initializers to run, so all thirteen property entries exist as
            ' soon as DetailsClass is initialized.
            Dim initializeEntry As EntityStorageProperty(Of Source, Source.DetailsClass, Int32).Entry = PropertySetProperties.Id
        End Sub

        ''' <summary>
        ''' Factory handed to the entity entry. It calls the entity-set constructor, so the new
        ''' Source is tied to es from the start.
        ''' </summary>
        Private Shared Function __Source_CreateNew(ByVal es As EntitySet(Of Source)) As Source
            Return New Source(es)
        End Function

        ''' <summary>
        ''' Empty hook, so creating a Source triggers no extra setup here.
        ''' </summary>
        Private Shared Sub __Source_Created(ByVal e As Source)
        End Sub

        ''' <summary>
        ''' Gives False for every Source, so the framework's question of whether this entity may be
        ''' saved with errors always gets a no.
        ''' </summary>
        Private Shared Function __Source_AllowSaveWithErrors(ByVal e As Source) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Empty constructor. The instance fields above start at their default values.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base Commands only to give it the concrete EntityCommandSet type. The object
        ''' returned is the base one.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As EntityCommandSet(Of Source, Source.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Same retyping for Methods, returning the base object as EntityMethodSet.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As EntityMethodSet(Of Source, Source.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Returns the base property set typed as this class's PropertySet, which gives callers
        ''' named accessors such as Properties.CityList.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Source.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the entity's property objects. Each accessor looks an item up by its
        ''' shared entry and casts it to the property kind that entry describes.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <DebuggerNonUserCode()> _
        Public NotInheritable Class PropertySet

            Inherits EntityPropertySet(Of Source, Source.DetailsClass)

            Public Sub New()
            End Sub

            ''' <summary>
            ''' TryCast gives Nothing instead of throwing when the stored item is not an Int32
            ''' storage property, so a mismatch shows up at the caller as Nothing.
            ''' </summary>
            Public ReadOnly Property Id() As EntityStorageProperty(Of Source, Source.DetailsClass, Int32)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of Source, Source.DetailsClass, Int32))
                End Get
            End Property

            ''' <summary>
            ''' Same lookup for SourceCompany, cast to a String storage property. The accessors down
            ''' to Email repeat this with their own entries.
            ''' </summary>
            Public ReadOnly Property SourceCompany() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.SourceCompany), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Address1() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Address1), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Address2() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Address2), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Pin() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Pin), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property PrimaryPhone() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.PrimaryPhone), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property SecondaryPhone() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.SecondaryPhone), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property ContactPerson() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ContactPerson), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Email() As EntityStorageProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Email), EntityStorageProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' SourceDetail is cast to EntityComputedProperty, matching the kind of entry created
            ''' for it. Casting it to a storage type would give Nothing.
            ''' </summary>
            Public ReadOnly Property SourceDetail() As EntityComputedProperty(Of Source, Source.DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.SourceDetail), EntityComputedProperty(Of Source, Source.DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' CityList comes back as a reference property, the kind its seven-delegate entry
            ''' describes.
            ''' </summary>
            Public ReadOnly Property CityList() As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.CityList), EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList))
                End Get
            End Property

            Public ReadOnly Property StateList() As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.StateList), EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList))
                End Get
            End Property

            ''' <summary>
            ''' OrderHeaders comes back as a collection property, typed to OrderHeader.
            ''' </summary>
            Public ReadOnly Property OrderHeaders() As EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeaders), EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Holds one shared entry per property. The accessors on Source and the lookups in
        ''' PropertySet all key on these objects, and DetailsClass's shared constructor touches Id
        ''' so they are built early.
        ''' </summary>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <DebuggerNonUserCode()> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Friend Class PropertySetProperties

            ''' <summary>
            ''' The class has only shared members, so this constructor does nothing.
            ''' </summary>
            <DebuggerNonUserCode()> _
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Entry for Id: the name string, then six delegates in the order stub, read-only
            ''' check, validate, read, write and change notice.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As EntityStorageProperty(Of Source, Source.DetailsClass, Int32).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, Int32).Entry("Id", AddressOf _Id_Stub, AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)

            ''' <summary>
            ''' A shared method cannot name one instance's field on its own. So the stub receives
            ''' the details object d and passes d._Id to the callback c, along with the caller's
            ''' state sf.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, Int32).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' The result is fixed at False, so this hook does not make Id read-only, whatever the
            ''' entity's state.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Adds nothing to r, so this class raises no validation result for Id.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads from ImplementationEntity, the IImplementation object behind the entity, which
            ''' is where Id is actually kept.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As Source.DetailsClass) As Int32
                Return d.ImplementationEntity.Id
            End Function

            ''' <summary>
            ''' Writes the new value to that same IImplementation object.
            ''' </summary>
            Private Shared Sub _Id_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As Int32)
                d.ImplementationEntity.Id = v
            End Sub

            ''' <summary>
            ''' Empty, so a change to Id triggers nothing further here.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' SourceCompany entry, with the same six-delegate shape as Id and a String value.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly SourceCompany As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("SourceCompany", AddressOf _SourceCompany_Stub, AddressOf _SourceCompany_ComputeIsReadOnly, AddressOf _SourceCompany_Validate, AddressOf _SourceCompany_GetImplementationValue, AddressOf _SourceCompany_SetImplementationValue, AddressOf _SourceCompany_OnValueChanged)

            Private Shared Sub _SourceCompany_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                ' Hands the framework d._SourceCompany for this instance.
                c.Invoke(d, d._SourceCompany, sf)
            End Sub

            ''' <summary>
            ''' Fixed at False, so this hook never locks SourceCompany.
            ''' </summary>
            Private Shared Function _SourceCompany_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _SourceCompany_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _SourceCompany_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                ' The company name lives on the implementation object, not in DetailsClass.
                Return d.ImplementationEntity.SourceCompany
            End Function

            Private Shared Sub _SourceCompany_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.SourceCompany = v
            End Sub

            ''' <summary>
            ''' Empty. Nothing in this hook touches SourceDetail when the company changes.
            ''' </summary>
            Private Shared Sub _SourceCompany_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' Address1 entry, wired like SourceCompany.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Address1 As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("Address1", AddressOf _Address1_Stub, AddressOf _Address1_ComputeIsReadOnly, AddressOf _Address1_Validate, AddressOf _Address1_GetImplementationValue, AddressOf _Address1_SetImplementationValue, AddressOf _Address1_OnValueChanged)

            Private Shared Sub _Address1_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Address1, sf)
            End Sub

            Private Shared Function _Address1_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Address1_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address1_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                ' Reads and writes for Address1 go straight to the matching IImplementation
                ' member.
                Return d.ImplementationEntity.Address1
            End Function

            Private Shared Sub _Address1_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Address1 = v
            End Sub

            Private Shared Sub _Address1_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' Address2 entry, wired like Address1 but pointing at its own field and implementation
            ''' member.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Address2 As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("Address2", AddressOf _Address2_Stub, AddressOf _Address2_ComputeIsReadOnly, AddressOf _Address2_Validate, AddressOf _Address2_GetImplementationValue, AddressOf _Address2_SetImplementationValue, AddressOf _Address2_OnValueChanged)

            Private Shared Sub _Address2_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Address2, sf)
            End Sub

            Private Shared Function _Address2_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Address2_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Address2_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                Return d.ImplementationEntity.Address2
            End Function

            Private Shared Sub _Address2_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Address2 = v
            End Sub

            Private Shared Sub _Address2_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' Pin entry. Like the others, its validate delegate is empty, so the String is taken
            ''' as given.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Pin As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("Pin", AddressOf _Pin_Stub, AddressOf _Pin_ComputeIsReadOnly, AddressOf _Pin_Validate, AddressOf _Pin_GetImplementationValue, AddressOf _Pin_SetImplementationValue, AddressOf _Pin_OnValueChanged)

            Private Shared Sub _Pin_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Pin, sf)
            End Sub

            Private Shared Function _Pin_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Pin_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Pin_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                ' Pin is read from the implementation object as a String, with no conversion.
                Return d.ImplementationEntity.Pin
            End Function

            Private Shared Sub _Pin_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Pin = v
            End Sub

            Private Shared Sub _Pin_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' PrimaryPhone entry, one of two separate phone entries.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PrimaryPhone As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("PrimaryPhone", AddressOf _PrimaryPhone_Stub, AddressOf _PrimaryPhone_ComputeIsReadOnly, AddressOf _PrimaryPhone_Validate, AddressOf _PrimaryPhone_GetImplementationValue, AddressOf _PrimaryPhone_SetImplementationValue, AddressOf _PrimaryPhone_OnValueChanged)

            Private Shared Sub _PrimaryPhone_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PrimaryPhone, sf)
            End Sub

            Private Shared Function _PrimaryPhone_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _PrimaryPhone_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _PrimaryPhone_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                Return d.ImplementationEntity.PrimaryPhone
            End Function

            Private Shared Sub _PrimaryPhone_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.PrimaryPhone = v
            End Sub

            Private Shared Sub _PrimaryPhone_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' SecondaryPhone entry. Its stub hands over d._SecondaryPhone, not the primary phone's
            ''' slot.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly SecondaryPhone As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("SecondaryPhone", AddressOf _SecondaryPhone_Stub, AddressOf _SecondaryPhone_ComputeIsReadOnly, AddressOf _SecondaryPhone_Validate, AddressOf _SecondaryPhone_GetImplementationValue, AddressOf _SecondaryPhone_SetImplementationValue, AddressOf _SecondaryPhone_OnValueChanged)

            Private Shared Sub _SecondaryPhone_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._SecondaryPhone, sf)
            End Sub

            Private Shared Function _SecondaryPhone_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _SecondaryPhone_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _SecondaryPhone_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                Return d.ImplementationEntity.SecondaryPhone
            End Function

            Private Shared Sub _SecondaryPhone_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.SecondaryPhone = v
            End Sub

            Private Shared Sub _SecondaryPhone_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' ContactPerson entry, same storage shape.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly ContactPerson As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("ContactPerson", AddressOf _ContactPerson_Stub, AddressOf _ContactPerson_ComputeIsReadOnly, AddressOf _ContactPerson_Validate, AddressOf _ContactPerson_GetImplementationValue, AddressOf _ContactPerson_SetImplementationValue, AddressOf _ContactPerson_OnValueChanged)

            Private Shared Sub _ContactPerson_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ContactPerson, sf)
            End Sub

            Private Shared Function _ContactPerson_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _ContactPerson_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ContactPerson_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                Return d.ImplementationEntity.ContactPerson
            End Function

            Private Shared Sub _ContactPerson_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.ContactPerson = v
            End Sub

            Private Shared Sub _ContactPerson_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' Email entry, same storage shape. No delegate here checks the address.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Email As EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry = New EntityStorageProperty(Of Source, Source.DetailsClass, String).Entry("Email", AddressOf _Email_Stub, AddressOf _Email_ComputeIsReadOnly, AddressOf _Email_Validate, AddressOf _Email_GetImplementationValue, AddressOf _Email_SetImplementationValue, AddressOf _Email_OnValueChanged)

            Private Shared Sub _Email_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityStorageProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Email, sf)
            End Sub

            Private Shared Function _Email_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Email_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Email_GetImplementationValue(ByVal d As Source.DetailsClass) As String
                Return d.ImplementationEntity.Email
            End Function

            Private Shared Sub _Email_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As String)
                d.ImplementationEntity.Email = v
            End Sub

            Private Shared Sub _Email_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' A computed entry takes only three delegates: stub, validate and compute. It has no
            ''' read-only check, read, write or change notice, because there is no stored value to
            ''' write.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly SourceDetail As EntityComputedProperty(Of Source, Source.DetailsClass, String).Entry = New EntityComputedProperty(Of Source, Source.DetailsClass, String).Entry("SourceDetail", AddressOf _SourceDetail_Stub, AddressOf _SourceDetail_Validate, AddressOf _SourceDetail_ComputeValue)

            Private Shared Sub _SourceDetail_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityComputedProperty(Of Source, Source.DetailsClass, String).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                ' Hands over d._SourceDetail, the computed-property state.
                c.Invoke(d, d._SourceDetail, sf)
            End Sub

            ''' <summary>
            ''' Adds nothing to r, so the computed label is never flagged here.
            ''' </summary>
            Private Shared Sub _SourceDetail_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Bridges the shared entry to the private instance method. It starts result at
            ''' Nothing, lets SourceDetail_Compute on e assign it, and returns it. The call is
            ''' allowed because this class is nested inside Source.
            ''' </summary>
            Private Shared Function _SourceDetail_ComputeValue(ByVal e As Source) As String
                Dim result As String = Nothing
                e.SourceDetail_Compute(result)
                Return result
            End Function

            ''' <summary>
            ''' A reference entry has seven delegates. Besides stub, read-only, validate, read,
            ''' write and change notice, it adds a refresh delegate for the navigation property.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly CityList As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList).Entry = New EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList).Entry("CityList", AddressOf _CityList_Stub, AddressOf _CityList_ComputeIsReadOnly, AddressOf _CityList_Validate, AddressOf _CityList_GetImplementationValue, AddressOf _CityList_SetImplementationValue, AddressOf _CityList_Refresh, AddressOf _CityList_OnValueChanged)

            Private Shared Sub _CityList_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.CityList).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CityList, sf)
            End Sub

            ''' <summary>
            ''' Fixed at False, so this hook never locks the CityList link.
            ''' </summary>
            Private Shared Function _CityList_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _CityList_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _CityList_GetImplementationValue(ByVal d As Source.DetailsClass) As Global.LightSwitchApplication.CityList
                ' Unlike the scalar reads, this goes through a framework helper. The lambda picks
                ' i.CityList, an IEntityImplementation, and the helper returns a CityList entity
                ' using the CityList entry and this instance's reference state.
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.CityList, Global.LightSwitchApplication.CityList.DetailsClass)(CityList, d._CityList, Function(i As Source.DetailsClass.IImplementation) i.CityList)
            End Function

            ''' <summary>
            ''' Passes v along with the CityList entry and d._CityList, the same pair the read above
            ''' uses.
            ''' </summary>
            Private Shared Sub _CityList_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As Global.LightSwitchApplication.CityList)
                ' The helper takes the implementation behind v. The lambda then stores that
                ' implementation, typed as IEntityImplementation, on the underlying entity.
                d.SetImplementationValue(Of Global.LightSwitchApplication.CityList, Global.LightSwitchApplication.CityList.DetailsClass)(CityList, d._CityList, Sub(i As Source.DetailsClass.IImplementation, ev As IEntityImplementation) i.CityList = ev, v)
            End Sub

            Private Shared Sub _CityList_Refresh(ByVal d As Source.DetailsClass)
                ' Uses the same selector as the read, so the refresh works on the i.CityList link
                ' that _CityList_GetImplementationValue reads.
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.CityList)(CityList, d._CityList, Function(i As Source.DetailsClass.IImplementation) i.CityList)
            End Sub

            ''' <summary>
            ''' Empty, so changing the city link runs nothing further here.
            ''' </summary>
            Private Shared Sub _CityList_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' StateList entry, with the same seven-delegate shape as CityList.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly StateList As EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList).Entry = New EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList).Entry("StateList", AddressOf _StateList_Stub, AddressOf _StateList_ComputeIsReadOnly, AddressOf _StateList_Validate, AddressOf _StateList_GetImplementationValue, AddressOf _StateList_SetImplementationValue, AddressOf _StateList_Refresh, AddressOf _StateList_OnValueChanged)

            Private Shared Sub _StateList_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityReferenceProperty(Of Source, Source.DetailsClass, Global.LightSwitchApplication.StateList).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._StateList, sf)
            End Sub

            Private Shared Function _StateList_ComputeIsReadOnly(ByVal e As Source) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _StateList_Validate(ByVal e As Source, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _StateList_GetImplementationValue(ByVal d As Source.DetailsClass) As Global.LightSwitchApplication.StateList
                ' Same helper as the CityList read, with StateList types and the i.StateList
                ' selector.
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.StateList, Global.LightSwitchApplication.StateList.DetailsClass)(StateList, d._StateList, Function(i As Source.DetailsClass.IImplementation) i.StateList)
            End Function

            Private Shared Sub _StateList_SetImplementationValue(ByVal d As Source.DetailsClass, ByVal v As Global.LightSwitchApplication.StateList)
                ' Stores the implementation behind v into i.StateList, as the CityList setter does
                ' for its link.
                d.SetImplementationValue(Of Global.LightSwitchApplication.StateList, Global.LightSwitchApplication.StateList.DetailsClass)(StateList, d._StateList, Sub(i As Source.DetailsClass.IImplementation, ev As IEntityImplementation) i.StateList = ev, v)
            End Sub

            Private Shared Sub _StateList_Refresh(ByVal d As Source.DetailsClass)
                ' Refreshes through the same i.StateList selector used by the read.
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.StateList)(StateList, d._StateList, Function(i As Source.DetailsClass.IImplementation) i.StateList)
            End Sub

            Private Shared Sub _StateList_OnValueChanged(ByVal e As Source)
            End Sub

            ''' <summary>
            ''' Collection entry: a stub, a delegate that lists the linked OrderHeader entities, and
            ''' one that returns the raw collection.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeaders As EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader).Entry = New EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader).Entry("OrderHeaders", AddressOf _OrderHeaders_Stub, AddressOf _OrderHeaders_GetReferencedEntities, AddressOf _OrderHeaders_GetEntityCollection)

            Private Shared Sub _OrderHeaders_Stub(ByVal c As DetailsCallback(Of Source.DetailsClass, EntityCollectionProperty(Of Source, Source.DetailsClass, OrderHeader).Data), ByVal d As Source.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderHeaders, sf)
            End Sub

            ''' <summary>
            ''' Passes the OrderHeaders entry and d._OrderHeaders, the same pair the stub hands
            ''' over.
            ''' </summary>
            Private Shared Function _OrderHeaders_GetReferencedEntities(ByVal d As Source.DetailsClass) As IEnumerable(Of OrderHeader)
                ' GetReferencedEntities yields the OrderHeader entities linked to this Source
                ' through _OrderHeaders.
                Return d.GetReferencedEntities(Of OrderHeader, OrderHeader.DetailsClass)(OrderHeaders, d._OrderHeaders)
            End Function

            ''' <summary>
            ''' Returns the implementation's OrderHeaders without a type, as the non-generic
            ''' IEnumerable that the IImplementation contract declares.
            ''' </summary>
            Private Shared Function _OrderHeaders_GetEntityCollection(ByVal d As Source.DetailsClass) As System.Collections.IEnumerable
                Return d.ImplementationEntity.OrderHeaders
            End Function

        End Class

        ''' <summary>
        ''' Contract the object behind each Source must meet, and the type through which
        ''' ImplementationEntity is read and written. Scalar members match Source's types, while
        ''' links are IEntityImplementation rather than entity types. OrderHeaders is read-only and
        ''' untyped, and there is no SourceDetail member because that value is computed.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id() As Int32

            Property SourceCompany() As String

            Property Address1() As String

            Property Address2() As String

            Property Pin() As String

            Property PrimaryPhone() As String

            Property SecondaryPhone() As String

            Property ContactPerson() As String

            Property Email() As String

            ''' <summary>
            ''' Link typed as IEntityImplementation. The lambda in _CityList_SetImplementationValue
            ''' assigns it, and the read and refresh lambdas select it.
            ''' </summary>
            Property CityList() As IEntityImplementation

            ''' <summary>
            ''' StateList link, used the same way by the StateList get, set and refresh helpers.
            ''' </summary>
            Property StateList() As IEntityImplementation

            ''' <summary>
            ''' Read-only. _OrderHeaders_GetEntityCollection returns it directly.
            ''' </summary>
            ReadOnly Property OrderHeaders() As System.Collections.IEnumerable

        End Interface

    End Class

End Class
