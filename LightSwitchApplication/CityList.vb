' Defines the CityList entity: every public property reads or writes through the shared
' EntityDetails helper, keyed by a shared Entry object in PropertySetProperties. Each entry holds
' delegates that the framework calls back into. They reach the per-instance Data fields of
' DetailsClass and the backing IImplementation object. The entity holds scalar Id and City, a
' single StateList reference, and three child collections (Destination, Sources, TruckOwners).
' Each collection is exposed both as a loaded collection and as a query. Changes to City and
' StateList are forwarded through their entries' change delegates to the private City_Changed and
' StateList_Changed hooks.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

<GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public NotInheritable Class CityList
    Inherits EntityObject(Of CityList, CityList.DetailsClass)

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub New()
        ' Delegates to the entity-set constructor with Nothing, so both construction paths end in
        ' the same Initialize call.
        Me.New(Nothing)
    End Sub

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Sub New(ByVal entitySet As EntitySet(Of CityList))
        MyBase.New(entitySet)
        ' Runs after MyBase.New, so the base entity state exists before the details object is set
        ' up. Every property below goes through EntityDetails and relies on this step having run.
        EntityDetails(Of CityList, DetailsClass).Initialize(Me)
    End Sub

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property Application() As IApplication(Of DataWorkspace)
        Get
            ' Taken from the shared Application.Current, not from anything held by this entity.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Walks entity, then its entity set, then that set's data service, then the workspace,
            ' and casts to this application's DataWorkspace type. DirectCast throws
            ' InvalidCastException if the workspace is of another type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <DebuggerNonUserCode()>
    Public Property Id() As Integer
        Get
            ' The shared Id entry chooses where the value lives. Its get and set delegates
            ' (_Id_GetImplementationValue and _Id_SetImplementationValue) map it onto
            ' ImplementationEntity.Id.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            EntityDetails(Of CityList, DetailsClass).SetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property City() As String
        Get
            ' Read and written like Id, but the City entry also carries _City_OnValueChanged,
            ' which forwards to City_Changed.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.City)
        End Get
        Set(ByVal value As String)
            EntityDetails(Of CityList, DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.City, value)
        End Set
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Property StateList() As StateList
        Get
            ' Callers see a StateList entity, while the implementation stores an
            ' IEntityImplementation. The conversion both ways happens in
            ' _StateList_GetImplementationValue and _StateList_SetImplementationValue.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of StateList)(Me, DetailsClass.PropertySetProperties.StateList)
        End Get
        Set(ByVal value As StateList)
            EntityDetails(Of CityList, DetailsClass).SetValue(Of StateList)(Me, DetailsClass.PropertySetProperties.StateList, value)
        End Set
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property Destination() As EntityCollection(Of Destination)
        Get
            ' Read-only with no setter, so the collection object itself cannot be replaced through
            ' this property.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of Destination)(Me, DetailsClass.PropertySetProperties.Destination)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property DestinationQuery() As IDataServiceQueryable(Of Destination)
        Get
            ' Uses the same Destination entry as the Destination property, but returns a query
            ' over the related rows instead of the collection value.
            Return EntityDetails(Of CityList, DetailsClass).GetQuery(Of Destination)(Me, DetailsClass.PropertySetProperties.Destination)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property Sources() As EntityCollection(Of Source)
        Get
            ' Same pattern as Destination, keyed by the Sources entry.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of Source)(Me, DetailsClass.PropertySetProperties.Sources)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property SourcesQuery() As IDataServiceQueryable(Of Source)
        Get
            ' Query form of Sources, built from the same entry.
            Return EntityDetails(Of CityList, DetailsClass).GetQuery(Of Source)(Me, DetailsClass.PropertySetProperties.Sources)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property TruckOwners() As EntityCollection(Of TruckOwner)
        Get
            ' Same pattern as Destination, keyed by the TruckOwners entry.
            Return EntityDetails(Of CityList, DetailsClass).GetValue(Of TruckOwner)(Me, DetailsClass.PropertySetProperties.TruckOwners)
        End Get
    End Property

    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property TruckOwnersQuery() As IDataServiceQueryable(Of TruckOwner)
        Get
            ' Query form of TruckOwners, built from the same entry.
            Return EntityDetails(Of CityList, DetailsClass).GetQuery(Of TruckOwner)(Me, DetailsClass.PropertySetProperties.TruckOwners)
        End Get
    End Property

    ''' <summary>
    ''' Called only from _City_OnValueChanged. The body is empty, so a City change runs nothing
    ''' further here.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)>
    Private Sub City_Changed()
    End Sub

    ''' <summary>
    ''' Called only from _StateList_OnValueChanged, and likewise empty.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)>
    Private Sub StateList_Changed()
    End Sub

    ''' <summary>
    ''' Holds the per-instance storage for one CityList. Its base type binds together the entity,
    ''' its implementation interface, its typed property set, and its command and method sets.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    <DebuggerNonUserCode()>
    <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of CityList, DetailsClass, DetailsClass.IImplementation, DetailsClass.PropertySet, EntityCommandSet(Of CityList, DetailsClass), EntityMethodSet(Of CityList, DetailsClass))

        ''' <summary>
        ''' Registers three shared delegates for the entity type: a factory for new instances, an
        ''' after-creation hook, and the rule on saving with validation errors.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __CityListEntry As EntityDetails(Of CityList, DetailsClass).Entry = New EntityDetails(Of CityList, DetailsClass).Entry(AddressOf __CityList_CreateNew, AddressOf __CityList_Created, AddressOf __CityList_AllowSaveWithErrors)

        ''' <summary>
        ''' Storage slot for Id. In this class it is reached only through _Id_Stub, which hands it
        ''' to a framework callback.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of CityList, DetailsClass, Integer).Data

        ''' <summary>
        ''' Storage slot for City, reached only through _City_Stub.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _City As EntityStorageProperty(Of CityList, DetailsClass, String).Data

        ''' <summary>
        ''' Reference slot for the related StateList, reached only through _StateList_Stub and
        ''' passed to the get, set and refresh helpers.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _StateList As EntityReferenceProperty(Of CityList, DetailsClass, StateList).Data

        ''' <summary>
        ''' Collection slot for Destination, reached through _Destination_Stub and passed to
        ''' GetReferencedEntities.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Destination As EntityCollectionProperty(Of CityList, DetailsClass, Destination).Data

        ''' <summary>
        ''' Collection slot for Sources, used the same way as _Destination.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _Sources As EntityCollectionProperty(Of CityList, DetailsClass, Source).Data

        ''' <summary>
        ''' Collection slot for TruckOwners, used the same way as _Destination.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _TruckOwners As EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner).Data

        Shared Sub New()
            ' The local is never used. Reading a shared field of PropertySetProperties makes the
            ' runtime initialize that field first, so the entries exist before DetailsClass is
            ' used.
            Dim initializeEntry As EntityStorageProperty(Of CityList, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        Private Shared Function __CityList_CreateNew(ByVal es As EntitySet(Of CityList)) As CityList
            ' The factory named in __CityListEntry. It builds the entity through the entity-set
            ' constructor, so the new instance also runs Initialize.
            Return New CityList(es)
        End Function

        ''' <summary>
        ''' After-creation hook; it is empty, so new CityList instances receive no default values
        ''' here.
        ''' </summary>
        Private Shared Sub __CityList_Created(ByVal e As CityList)
        End Sub

        Private Shared Function __CityList_AllowSaveWithErrors(ByVal e As CityList) As Boolean
            ' Always False, so CityList never opts in to saving while validation errors exist.
            Return False
        End Function

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base Commands only to expose the concrete EntityCommandSet type. It returns
        ''' the same object as MyBase.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As EntityCommandSet(Of CityList, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As EntityMethodSet(Of CityList, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Returns the base Properties typed as this entity's PropertySet, so the named accessors
        ''' below are reachable.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed lookup over the entity's properties. Each accessor fetches the item for its entry
        ''' and uses TryCast, which yields Nothing rather than throwing if the item is of another
        ''' type.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <DebuggerNonUserCode()>
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of CityList, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property Id() As EntityStorageProperty(Of CityList, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of CityList, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property City() As EntityStorageProperty(Of CityList, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.City), EntityStorageProperty(Of CityList, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property StateList() As EntityReferenceProperty(Of CityList, DetailsClass, StateList)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.StateList), EntityReferenceProperty(Of CityList, DetailsClass, StateList))
                End Get
            End Property

            Public ReadOnly Property Destination() As EntityCollectionProperty(Of CityList, DetailsClass, Destination)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Destination), EntityCollectionProperty(Of CityList, DetailsClass, Destination))
                End Get
            End Property

            Public ReadOnly Property Sources() As EntityCollectionProperty(Of CityList, DetailsClass, Source)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Sources), EntityCollectionProperty(Of CityList, DetailsClass, Source))
                End Get
            End Property

            Public ReadOnly Property TruckOwners() As EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.TruckOwners), EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner))
                End Get
            End Property
        End Class

        <GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <EditorBrowsable(EditorBrowsableState.Never)>
        <DebuggerNonUserCode()>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' Shared entry named "Id" with six delegates: stub, read-only check, validation,
            ''' implementation get, implementation set, and change notification.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As EntityStorageProperty(Of CityList, DetailsClass, Integer).Entry = New EntityStorageProperty(Of CityList, DetailsClass, Integer).Entry("Id", AddressOf _Id_Stub, AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)

            ''' <summary>
            ''' Same six-delegate shape as Id. The change delegate here reaches City_Changed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly City As EntityStorageProperty(Of CityList, DetailsClass, String).Entry = New EntityStorageProperty(Of CityList, DetailsClass, String).Entry("City", AddressOf _City_Stub, AddressOf _City_ComputeIsReadOnly, AddressOf _City_Validate, AddressOf _City_GetImplementationValue, AddressOf _City_SetImplementationValue, AddressOf _City_OnValueChanged)

            ''' <summary>
            ''' Reference entries take one extra delegate, _StateList_Refresh, between the set
            ''' delegate and the change delegate.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly StateList As EntityReferenceProperty(Of CityList, DetailsClass, StateList).Entry = New EntityReferenceProperty(Of CityList, DetailsClass, StateList).Entry("StateList", AddressOf _StateList_Stub, AddressOf _StateList_ComputeIsReadOnly, AddressOf _StateList_Validate, AddressOf _StateList_GetImplementationValue, AddressOf _StateList_SetImplementationValue, AddressOf _StateList_Refresh, AddressOf _StateList_OnValueChanged)

            ''' <summary>
            ''' Collection entries take only three delegates: stub, referenced-entity lookup, and
            ''' raw collection access. They have no validation, read-only or change delegates.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Destination As EntityCollectionProperty(Of CityList, DetailsClass, Destination).Entry = New EntityCollectionProperty(Of CityList, DetailsClass, Destination).Entry("Destination", AddressOf _Destination_Stub, AddressOf _Destination_GetReferencedEntities, AddressOf _Destination_GetEntityCollection)

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Sources As EntityCollectionProperty(Of CityList, DetailsClass, Source).Entry = New EntityCollectionProperty(Of CityList, DetailsClass, Source).Entry("Sources", AddressOf _Sources_Stub, AddressOf _Sources_GetReferencedEntities, AddressOf _Sources_GetEntityCollection)

            <DebuggerBrowsable(DebuggerBrowsableState.Never)>
            Public Shared ReadOnly TruckOwners As EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner).Entry = New EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner).Entry("TruckOwners", AddressOf _TruckOwners_Stub, AddressOf _TruckOwners_GetReferencedEntities, AddressOf _TruckOwners_GetEntityCollection)

            <DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of CityList, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Lets the framework act on the _Id slot of a given DetailsClass without naming
                ' the field. The sf argument is passed through untouched.
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As CityList) As Boolean
                ' Always False; Id is never made read-only by this entity.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty: no validation rules are added for Id.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As CityList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                ' Reads straight from the backing implementation object, with no conversion.
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As CityList)
            End Sub

            Private Shared Sub _City_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of CityList, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same role as _Id_Stub, for the _City slot.
                c(d, d._City, sf)
            End Sub

            Private Shared Function _City_ComputeIsReadOnly(ByVal e As CityList) As Boolean
                ' Always False; City is never made read-only here.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty: no validation rules are added for City.
            ''' </summary>
            Private Shared Sub _City_Validate(ByVal e As CityList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _City_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.City
            End Function

            Private Shared Sub _City_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                ' Writes straight to the implementation; no trimming or checks are applied here.
                d.ImplementationEntity.City = v
            End Sub

            Private Shared Sub _City_OnValueChanged(ByVal e As CityList)
                ' Works because a nested class may call the private members of its enclosing
                ' CityList.
                e.City_Changed()
            End Sub

            Private Shared Sub _StateList_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of CityList, DetailsClass, StateList).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same role as _Id_Stub, for the _StateList reference slot.
                c(d, d._StateList, sf)
            End Sub

            Private Shared Function _StateList_ComputeIsReadOnly(ByVal e As CityList) As Boolean
                ' Always False; the StateList reference is never made read-only here.
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty: no validation rules are added for StateList.
            ''' </summary>
            Private Shared Sub _StateList_Validate(ByVal e As CityList, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _StateList_GetImplementationValue(ByVal d As DetailsClass) As StateList
                ' The first argument is this class's StateList entry, not the type. The lambda
                ' picks i.StateList from the implementation, and the helper maps that
                ' implementation back to a StateList entity using _StateList.
                Return d.GetImplementationValue(Of StateList, StateList.DetailsClass)(StateList, d._StateList, Function(i As DetailsClass.IImplementation) i.StateList)
            End Function

            Private Shared Sub _StateList_SetImplementationValue(ByVal d As DetailsClass, ByVal v As StateList)
                ' The lambda receives ev as an IEntityImplementation, so the implementation stores
                ' the related row's implementation, not the StateList entity v.
                d.SetImplementationValue(Of StateList, StateList.DetailsClass)(StateList, d._StateList, Sub(i As DetailsClass.IImplementation, ev As IEntityImplementation) i.StateList = ev, v)
            End Sub

            Private Shared Sub _StateList_Refresh(ByVal d As DetailsClass)
                ' Re-reads the reference from i.StateList into the _StateList slot through the
                ' same selector used by the getter.
                d.RefreshNavigationProperty(Of StateList)(StateList, d._StateList, Function(i As DetailsClass.IImplementation) i.StateList)
            End Sub

            Private Shared Sub _StateList_OnValueChanged(ByVal e As CityList)
                ' Forwards a StateList change to the private StateList_Changed hook.
                e.StateList_Changed()
            End Sub

            Private Shared Sub _Destination_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of CityList, DetailsClass, Destination).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same role as _Id_Stub, for the _Destination collection slot.
                c(d, d._Destination, sf)
            End Sub

            Private Shared Function _Destination_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of Destination)
                ' Builds the typed Destination entities from the Destination entry and the
                ' _Destination slot.
                Return d.GetReferencedEntities(Of Destination, Destination.DetailsClass)(Destination, d._Destination)
            End Function

            Private Shared Function _Destination_GetEntityCollection(ByVal d As DetailsClass) As IEnumerable
                ' Returns the implementation's non-generic collection. The typed view comes from
                ' _Destination_GetReferencedEntities.
                Return d.ImplementationEntity.Destination
            End Function

            Private Shared Sub _Sources_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of CityList, DetailsClass, Source).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same role as _Id_Stub, for the _Sources slot.
                c(d, d._Sources, sf)
            End Sub

            Private Shared Function _Sources_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of Source)
                ' Same as _Destination_GetReferencedEntities, with the Sources entry and slot.
                Return d.GetReferencedEntities(Of Source, Source.DetailsClass)(Sources, d._Sources)
            End Function

            Private Shared Function _Sources_GetEntityCollection(ByVal d As DetailsClass) As IEnumerable
                ' Raw implementation collection for Sources.
                Return d.ImplementationEntity.Sources
            End Function

            Private Shared Sub _TruckOwners_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityCollectionProperty(Of CityList, DetailsClass, TruckOwner).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Same role as _Id_Stub, for the _TruckOwners slot.
                c(d, d._TruckOwners, sf)
            End Sub

            Private Shared Function _TruckOwners_GetReferencedEntities(ByVal d As DetailsClass) As IEnumerable(Of TruckOwner)
                ' Same as _Destination_GetReferencedEntities, with the TruckOwners entry and slot.
                Return d.GetReferencedEntities(Of TruckOwner, TruckOwner.DetailsClass)(TruckOwners, d._TruckOwners)
            End Function

            Private Shared Function _TruckOwners_GetEntityCollection(ByVal d As DetailsClass) As IEnumerable
                ' Raw implementation collection for TruckOwners.
                Return d.ImplementationEntity.TruckOwners
            End Function
        End Class

        ''' <summary>
        ''' Contract for the backing object that ImplementationEntity returns. The reference is
        ''' typed IEntityImplementation and the collections are non-generic IEnumerable. The
        ''' delegates in PropertySetProperties convert these to StateList and the typed collections.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id() As Integer
            Property City() As String
            Property StateList() As IEntityImplementation
            ReadOnly Property Destination() As IEnumerable
            ReadOnly Property Sources() As IEnumerable
            ReadOnly Property TruckOwners() As IEnumerable
        End Interface
    End Class

End Class
