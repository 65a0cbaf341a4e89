' Defines StateList, an entity with an integer Id, a string State and four related collections:
' CityLists, Destinations, Sources and TruckOwners. Every public property on StateList goes
' through DetailsClass.GetValue, SetValue or GetQuery, keyed by a shared entry in
' PropertySetProperties. Each entry carries delegates that reach this instance's private Data
' field through a stub. They also read or write the backing object that implements
' IImplementation. The shared constructor builds the entity entry and forces the property entries
' into existence before any instance exists. Each instance constructor then runs the base
' constructor before DetailsClass.Initialize, and a change to State ends in the private
' State_Changed hook.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base


''' <summary>
''' The entity type itself, sealed and tied to DetailsClass through the generic base, so all
''' property storage and change handling is found through DetailsClass rather than in fields on
''' StateList.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class StateList
    Inherits EntityObject(Of StateList, StateList.DetailsClass)
    
    ''' <summary>
    ''' Holds the metadata and per-instance data for one StateList: shared entries that describe the
    ''' entity and its properties, plus instance fields that the framework fills through the stub
    ''' delegates below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of StateList, StateList.DetailsClass, StateList.DetailsClass.IImplementation, StateList.DetailsClass.PropertySet, EntityCommandSet(Of StateList, StateList.DetailsClass), EntityMethodSet(Of StateList, StateList.DetailsClass))
        
        ''' <summary>
        ''' One shared entry for the whole type, built in the shared constructor from three
        ''' delegates: how to make a new StateList from a set, what to run once it exists, and the
        ''' save-with-errors answer.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __StateListEntry As EntityDetails(Of StateList, StateList.DetailsClass).Entry
        
        ''' <summary>
        ''' Per-instance state for the Id property; only _Id_Stub hands it out, so the shared Id
        ''' entry can reach the right instance's data.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Id As EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Data
        
        ''' <summary>
        ''' Per-instance state for State, reached the same way through _State_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _State As EntityStorageProperty(Of StateList, StateList.DetailsClass, String).Data
        
        ''' <summary>
        ''' Per-instance state for the CityLists relation; the matching entry pairs it with the
        ''' delegates that produce the related entities and the raw collection.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _CityLists As EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList).Data
        
        ''' <summary>
        ''' Per-instance state for the Destinations relation, reached through _Destinations_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Destinations As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination).Data
        
        ''' <summary>
        ''' Per-instance state for the Sources relation, reached through _Sources_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Sources As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source).Data
        
        ''' <summary>
        ''' Per-instance state for the TruckOwners relation, reached through _TruckOwners_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _TruckOwners As EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner).Data
        
        ''' <summary>
        ''' Runs once per type before any StateList details are used, so the entity entry and the
        ''' property entries are ready before the first instance is initialized.
        ''' </summary>
        Shared Sub New()
            __StateListEntry = New EntityDetails(Of StateList, StateList.DetailsClass).Entry(AddressOf __StateList_CreateNew, AddressOf __StateList_Created, AddressOf __StateList_AllowSaveWithErrors)
            ' Reading one shared field of PropertySetProperties makes the runtime run that class's
            ' field initializers, so all six property entries are built here and not lazily on
            ' first use.
            Dim initializeEntry As EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Entry = StateList.DetailsClass.PropertySetProperties.Id
        End Sub
        
        ''' <summary>
        ''' Factory handed to the entity entry; passing es to the constructor attaches the new
        ''' StateList to that set instead of leaving it detached.
        ''' </summary>
        Private Shared Function __StateList_CreateNew(ByVal es As EntitySet(Of StateList)) As StateList
            Return New StateList(es)
        End Function
        ''' <summary>
        ''' Post-creation hook given to the entity entry; its body is empty, so a new StateList gets
        ''' no default values from here.
        ''' </summary>
        Private Shared Sub __StateList_Created(ByVal e As StateList)
        End Sub
        ''' <summary>
        ''' Gives the same False for every StateList, whatever its property values or validation
        ''' results.
        ''' </summary>
        Private Shared Function __StateList_AllowSaveWithErrors(ByVal e As StateList) As Boolean
            Return False
        End Function
        
        Public Sub New()
            MyBase.New()
        End Sub
        
        ''' <summary>
        ''' Shadows the base member so it is exposed with the concrete command-set type; it adds no
        ''' behaviour and returns the base value as is.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As EntityCommandSet(Of StateList, StateList.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property
        
        Public Shadows ReadOnly Property Methods() As EntityMethodSet(Of StateList, StateList.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the base property set typed as this entity's PropertySet, which gives callers
        ''' the named accessors below.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As StateList.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view over the property items: each accessor looks up the item by its shared entry
        ''' and casts it to the matching storage or collection property type.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of StateList, StateList.DetailsClass)
            
            Public Sub New()
                MyBase.New()
            End Sub
            
            Public ReadOnly Property Id() As EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer)
                Get
                    ' TryCast gives Nothing rather than throwing if the stored item is not of the
                    ' expected type, so a caller should not assume a non-null result.
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.Id),EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer))
                End Get
            End Property
            
            Public ReadOnly Property State() As EntityStorageProperty(Of StateList, StateList.DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.State),EntityStorageProperty(Of StateList, StateList.DetailsClass, String))
                End Get
            End Property
            
            Public ReadOnly Property CityLists() As EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList)
                Get
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.CityLists),EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList))
                End Get
            End Property
            
            Public ReadOnly Property Destinations() As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination)
                Get
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.Destinations),EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination))
                End Get
            End Property
            
            Public ReadOnly Property Sources() As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source)
                Get
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.Sources),EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source))
                End Get
            End Property
            
            Public ReadOnly Property TruckOwners() As EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner)
                Get
                    Return TryCast(Me.GetItem(StateList.DetailsClass.PropertySetProperties.TruckOwners),EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Holds the shared entries that key every property. A storage entry takes a name, a stub,
        ''' and read-only, validate, get, set and changed delegates. A collection entry takes a
        ''' name, a stub and two delegates for the related entities and the raw collection.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>  _
        Friend Class PropertySetProperties
            
            ''' <summary>
            ''' The string "Id" names the property to the framework; the delegates after it are the
            ''' Id members defined further down in this class.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Id As EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Entry = New EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Entry("Id", New DetailsStub(Of StateList.DetailsClass, EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)
            
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly State As EntityStorageProperty(Of StateList, StateList.DetailsClass, String).Entry = New EntityStorageProperty(Of StateList, StateList.DetailsClass, String).Entry("State", New DetailsStub(Of StateList.DetailsClass, EntityStorageProperty(Of StateList, StateList.DetailsClass, String).Data)(AddressOf _State_Stub), AddressOf _State_ComputeIsReadOnly, AddressOf _State_Validate, AddressOf _State_GetImplementationValue, AddressOf _State_SetImplementationValue, AddressOf _State_OnValueChanged)
            
            ''' <summary>
            ''' Collection entry for CityLists; the entry itself is also passed back into
            ''' GetReferencedEntities by _CityLists_GetReferencedEntities, so that call depends on
            ''' this field already being set.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly CityLists As EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList).Entry = New EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList).Entry("CityLists", New DetailsStub(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList).Data)(AddressOf _CityLists_Stub), AddressOf _CityLists_GetReferencedEntities, AddressOf _CityLists_GetEntityCollection)
            
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Destinations As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination).Entry = New EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination).Entry("Destinations", New DetailsStub(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination).Data)(AddressOf _Destinations_Stub), AddressOf _Destinations_GetReferencedEntities, AddressOf _Destinations_GetEntityCollection)
            
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Sources As EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source).Entry = New EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source).Entry("Sources", New DetailsStub(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source).Data)(AddressOf _Sources_Stub), AddressOf _Sources_GetReferencedEntities, AddressOf _Sources_GetEntityCollection)
            
            <System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly TruckOwners As EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner).Entry = New EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner).Entry("TruckOwners", New DetailsStub(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner).Data)(AddressOf _TruckOwners_Stub), AddressOf _TruckOwners_GetReferencedEntities, AddressOf _TruckOwners_GetEntityCollection)
            
            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New()
            End Sub
            
            ''' <summary>
            ''' Lets a shared entry work on one instance: it passes the callback the details object
            ''' d, d's own _Id field, and the extra state sf unchanged. A nested class may read d's
            ''' private field.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityStorageProperty(Of StateList, StateList.DetailsClass, Integer).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub
            
            ''' <summary>
            ''' Always False, so Id is never reported as read-only through this entry.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As StateList) As Boolean
                Dim computeResult As Boolean = false
                Return computeResult
            End Function
            
            ''' <summary>
            ''' Adds no rules for Id; the results builder r is left untouched, so any integer passes
            ''' this step.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As StateList, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Reads straight from the backing object that implements IImplementation, so the value
            ''' seen through the entity is whatever that object holds.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As StateList.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function
            
            ''' <summary>
            ''' Writes through to the backing object; the entity keeps no copy of its own in this
            ''' method.
            ''' </summary>
            Private Shared Sub _Id_SetImplementationValue(ByVal d As StateList.DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub
            
            ''' <summary>
            ''' Empty change hook for Id, unlike State's, so a change to Id triggers no extra code
            ''' here.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As StateList)
            End Sub
            
            ''' <summary>
            ''' Same pattern as _Id_Stub, handing out this instance's _State field.
            ''' </summary>
            Private Shared Sub _State_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityStorageProperty(Of StateList, StateList.DetailsClass, String).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._State, sf)
            End Sub
            
            ''' <summary>
            ''' Always False, so State is never reported as read-only through this entry.
            ''' </summary>
            Private Shared Function _State_ComputeIsReadOnly(ByVal e As StateList) As Boolean
                Dim computeResult As Boolean = false
                Return computeResult
            End Function
            
            ''' <summary>
            ''' No checks on State here, so an empty string or Nothing is not rejected by this hook.
            ''' </summary>
            Private Shared Sub _State_Validate(ByVal e As StateList, ByVal r As EntityValidationResultsBuilder)
            End Sub
            
            ''' <summary>
            ''' Reads State from the backing object; a Nothing held there comes back as Nothing.
            ''' </summary>
            Private Shared Function _State_GetImplementationValue(ByVal d As StateList.DetailsClass) As String
                Return d.ImplementationEntity.State
            End Function
            
            Private Shared Sub _State_SetImplementationValue(ByVal d As StateList.DetailsClass, ByVal v As String)
                d.ImplementationEntity.State = v
            End Sub
            
            ''' <summary>
            ''' Forwards a State change to StateList's private State_Changed, which this nested
            ''' class may call; for example, setting State to "X" ends up running that method once
            ''' the entry's changed delegate fires.
            ''' </summary>
            Private Shared Sub _State_OnValueChanged(ByVal e As StateList)
                e.State_Changed()
            End Sub
            
            ''' <summary>
            ''' Hands this instance's _CityLists data to the callback, as the storage stubs do.
            ''' </summary>
            Private Shared Sub _CityLists_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, CityList).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._CityLists, sf)
            End Sub
            
            ''' <summary>
            ''' Passes the shared CityLists entry and this instance's relation data to the base
            ''' helper, which returns the related CityList entities as a typed sequence.
            ''' </summary>
            Private Shared Function _CityLists_GetReferencedEntities(ByVal d As StateList.DetailsClass) As IEnumerable(Of CityList)
                Return d.GetReferencedEntities(Of CityList, CityList.DetailsClass)(CityLists, d._CityLists)
            End Function
            
            ''' <summary>
            ''' Gives the backing object's collection untyped; the framework gets the typed view
            ''' through the delegate above instead.
            ''' </summary>
            Private Shared Function _CityLists_GetEntityCollection(ByVal d As StateList.DetailsClass) As System.Collections.IEnumerable
                Return d.ImplementationEntity.CityLists
            End Function
            
            ''' <summary>
            ''' Hands this instance's _Destinations data to the callback.
            ''' </summary>
            Private Shared Sub _Destinations_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, Destination).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Destinations, sf)
            End Sub
            
            ''' <summary>
            ''' Typed related Destination entities, built from the Destinations entry and this
            ''' instance's relation data.
            ''' </summary>
            Private Shared Function _Destinations_GetReferencedEntities(ByVal d As StateList.DetailsClass) As IEnumerable(Of Destination)
                Return d.GetReferencedEntities(Of Destination, Destination.DetailsClass)(Destinations, d._Destinations)
            End Function
            
            ''' <summary>
            ''' Untyped Destinations collection straight from the backing object.
            ''' </summary>
            Private Shared Function _Destinations_GetEntityCollection(ByVal d As StateList.DetailsClass) As System.Collections.IEnumerable
                Return d.ImplementationEntity.Destinations
            End Function
            
            ''' <summary>
            ''' Hands this instance's _Sources data to the callback.
            ''' </summary>
            Private Shared Sub _Sources_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, Source).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Sources, sf)
            End Sub
            
            ''' <summary>
            ''' Typed related Source entities, built from the Sources entry and this instance's
            ''' relation data.
            ''' </summary>
            Private Shared Function _Sources_GetReferencedEntities(ByVal d As StateList.DetailsClass) As IEnumerable(Of Source)
                Return d.GetReferencedEntities(Of Source, Source.DetailsClass)(Sources, d._Sources)
            End Function
            
            ''' <summary>
            ''' Untyped Sources collection straight from the backing object.
            ''' </summary>
            Private Shared Function _Sources_GetEntityCollection(ByVal d As StateList.DetailsClass) As System.Collections.IEnumerable
                Return d.ImplementationEntity.Sources
            End Function
            
            ''' <summary>
            ''' Hands this instance's _TruckOwners data to the callback.
            ''' </summary>
            Private Shared Sub _TruckOwners_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of StateList.DetailsClass, EntityCollectionProperty(Of StateList, StateList.DetailsClass, TruckOwner).Data), ByVal d As StateList.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._TruckOwners, sf)
            End Sub
            
            ''' <summary>
            ''' Typed related TruckOwner entities, built from the TruckOwners entry and this
            ''' instance's relation data.
            ''' </summary>
            Private Shared Function _TruckOwners_GetReferencedEntities(ByVal d As StateList.DetailsClass) As IEnumerable(Of TruckOwner)
                Return d.GetReferencedEntities(Of TruckOwner, TruckOwner.DetailsClass)(TruckOwners, d._TruckOwners)
            End Function
            
            ''' <summary>
            ''' Untyped TruckOwners collection straight from the backing object.
            ''' </summary>
            Private Shared Function _TruckOwners_GetEntityCollection(ByVal d As StateList.DetailsClass) As System.Collections.IEnumerable
                Return d.ImplementationEntity.TruckOwners
            End Function
        End Class
        
        ''' <summary>
        ''' Contract the backing object must meet. The get and set delegates above call it through
        ''' ImplementationEntity, so any member renamed here must change there too. The relations
        ''' are read-only and untyped, so they can only be replaced through the framework.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            
            Property Id() As Integer
            
            Property State() As String
            
            ReadOnly Property CityLists() As System.Collections.IEnumerable
            
            ReadOnly Property Destinations() As System.Collections.IEnumerable
            
            ReadOnly Property Sources() As System.Collections.IEnumerable
            
            ReadOnly Property TruckOwners() As System.Collections.IEnumerable
        End Interface
    End Class
    
    ''' <summary>
    ''' Makes a StateList with no entity set by delegating to the other constructor with Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        Me.New(Nothing)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New(ByVal entitySet As EntitySet(Of StateList))
        ' The base must be built before DetailsClass.Initialize runs, since Initialize is handed
        ' this partly built object and sets up its details from it.
        MyBase.New(entitySet)
        DetailsClass.Initialize(Me)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' Uses the application-wide current instance, not one tied to this entity's set.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Each step relies on the one before it: the entity's details give its entity set,
            ' the set's details give its data service, and that service's details give the
            ' workspace. The CType is needed because the framework hands back a general
            ' workspace type, not this application's DataWorkspace.
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace,DataWorkspace)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Id() As Integer
        Get
            ' Every read goes through the shared Id entry, so it ends in
            ' _Id_GetImplementationValue and returns the backing object's Id.
            Return DetailsClass.GetValue(Of Integer)(Me, StateList.DetailsClass.PropertySetProperties.Id)
        End Get
        Set
            ' A write such as Id = 5 is routed by the Id entry: its set delegate stores 5 on the
            ' backing object and its empty changed hook runs.
            DetailsClass.SetValue(Of Integer)(Me, StateList.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property State() As String
        Get
            ' Reads through the State entry, so the value comes from the backing object via
            ' _State_GetImplementationValue.
            Return DetailsClass.GetValue(Of String)(Me, StateList.DetailsClass.PropertySetProperties.State)
        End Get
        Set
            ' Writes through the State entry, whose changed delegate leads to State_Changed on
            ' this entity.
            DetailsClass.SetValue(Of String)(Me, StateList.DetailsClass.PropertySetProperties.State, value)
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property CityLists() As EntityCollection(Of CityList)
        Get
            ' Returns the related CityList entities as an entity collection, using the same shared
            ' entry as CityListsQuery below.
            Return DetailsClass.GetValue(Of CityList)(Me, StateList.DetailsClass.PropertySetProperties.CityLists)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property CityListsQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of CityList)
        Get
            ' Same relation as CityLists, but as a data-service query, so it can be filtered or
            ' sorted before it is run instead of working on the collection.
            Return DetailsClass.GetQuery(Of CityList)(Me, StateList.DetailsClass.PropertySetProperties.CityLists)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Destinations() As EntityCollection(Of Destination)
        Get
            ' Related Destination entities as an entity collection, keyed by the Destinations
            ' entry.
            Return DetailsClass.GetValue(Of Destination)(Me, StateList.DetailsClass.PropertySetProperties.Destinations)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property DestinationsQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of Destination)
        Get
            ' Query form of Destinations over the same entry, for composing before it is run.
            Return DetailsClass.GetQuery(Of Destination)(Me, StateList.DetailsClass.PropertySetProperties.Destinations)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property Sources() As EntityCollection(Of Source)
        Get
            ' Related Source entities as an entity collection, keyed by the Sources entry.
            Return DetailsClass.GetValue(Of Source)(Me, StateList.DetailsClass.PropertySetProperties.Sources)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property SourcesQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of Source)
        Get
            ' Query form of Sources over the same entry.
            Return DetailsClass.GetQuery(Of Source)(Me, StateList.DetailsClass.PropertySetProperties.Sources)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property TruckOwners() As EntityCollection(Of TruckOwner)
        Get
            ' Related TruckOwner entities as an entity collection, keyed by the TruckOwners entry.
            Return DetailsClass.GetValue(Of TruckOwner)(Me, StateList.DetailsClass.PropertySetProperties.TruckOwners)
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public ReadOnly Property TruckOwnersQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of TruckOwner)
        Get
            ' Query form of TruckOwners over the same entry.
            Return DetailsClass.GetQuery(Of TruckOwner)(Me, StateList.DetailsClass.PropertySetProperties.TruckOwners)
        End Get
    End Property
    
    ''' <summary>
    ''' Reached only from _State_OnValueChanged after State changes; its body is empty, so the
    ''' change has no further effect until code is added here.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Sub State_Changed()
        
    End Sub
End Class
