Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class Product
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Product, Product.DetailsClass)

    ''' <summary>
    ''' Passes Nothing as the entity set, so this constructor runs the same setup as the one below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Product))
        ' The base constructor stores the given entity set, or Nothing from the parameterless
        ' constructor, before any details work starts.
        MyBase.New(entitySet)
        ' Registers this entity with its DetailsClass, which holds the storage slots and shared
        ' entries that every property accessor below depends on. It runs after MyBase.New because
        ' VB requires the base call to come first.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).Initialize(Me)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of LightSwitchApplication.DataWorkspace)
        Get
            ' Returns the application-wide current instance. It is not derived from this entity,
            ' so it gives the same result for every Product.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As LightSwitchApplication.DataWorkspace
        Get
            ' Walks from this entity to its entity set, then to that set's data service, then to
            ' the service's workspace. DirectCast throws an InvalidCastException if that workspace
            ' is not this application's DataWorkspace.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As Integer
        Get
            ' Reads through the shared Id entry in PropertySetProperties. That entry bundles the
            ' storage stub, the read-only, validation and change callbacks, and the implementation
            ' get and set functions defined further down.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).GetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            ' Writes through the same Id entry as the getter, so both directions share one
            ' registration and one set of callbacks.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).SetValue(Of Integer)(Me, Product.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Name() As String
        Get
            ' Name follows the same entry-keyed read path as Id, using the String-typed Name
            ' entry.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).GetValue(Of String)(Me, Product.DetailsClass.PropertySetProperties.Name)
        End Get
        Set(ByVal value As String)
            ' Writes through the Name entry, which wires _Name_Validate and _Name_OnValueChanged
            ' to the partial hooks Name_Validate and Name_Changed.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).SetValue(Of String)(Me, Product.DetailsClass.PropertySetProperties.Name, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeaders() As Global.Microsoft.LightSwitch.Framework.EntityCollection(Of LightSwitchApplication.OrderHeader)
        Get
            ' Returns the related OrderHeader collection, looked up through the collection entry.
            ' There is no setter, so callers change the collection's contents rather than
            ' replacing it.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).GetValue(Of LightSwitchApplication.OrderHeader)(Me, Product.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property OrderHeadersQuery() As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of LightSwitchApplication.OrderHeader)
        Get
            ' Uses the same OrderHeaders entry as the collection property but returns an
            ' IDataServiceQueryable. Callers can compose further query operators on it instead of
            ' enumerating the loaded collection.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).GetQuery(Of LightSwitchApplication.OrderHeader)(Me, Product.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    ' Extensibility hooks. The user-code part of the class may implement any of these.
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Product_Created()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Id_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Name_Changed()
    End Sub

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Private Sub Name_Validate(ByVal results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
    End Sub

    ''' <summary>
    ''' Per-entity details object: one storage field per property, plus shared entries that tell the
    ''' framework how to reach those fields and the entity's hooks.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass, Product.DetailsClass.IImplementation, Product.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Product, Product.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Product, Product.DetailsClass))

        ''' <summary>
        ''' Storage for Id. Only _Id_Stub hands it out, so the shared entry never needs the field by
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer).Data

        ''' <summary>
        ''' Storage for Name, handed out only by _Name_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Name As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String).Data

        ''' <summary>
        ''' Storage for the OrderHeaders relation. _OrderHeaders_Stub hands it out, and
        ''' _OrderHeaders_GetReferencedEntities also reads it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader).Data

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A shared constructor runs once, before the first DetailsClass instance is made or any of
        ''' its shared members is used. This guarantees the entries are in place before any property
        ''' access.
        ''' </summary>
        Shared Sub New()
            ' Reading one shared entry forces PropertySetProperties to build all of its entries.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer).Entry = Product.DetailsClass.PropertySetProperties.Id
        End Sub

#Region "Entry"
        ''' <summary>
        ''' Shared entry for the entity type as a whole. It supplies the factory, the created hook
        ''' and the save-with-errors rule, and it is initialized together with the other shared
        ''' fields of DetailsClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __ProductEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Product, Product.DetailsClass).Entry( _
                                AddressOf __Product_CreateNew, _
                                AddressOf __Product_Created, _
                                AddressOf __Product_AllowSaveWithErrors)

        Private Shared Function __Product_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Product)) As Product
            ' Builds the entity through the entitySet constructor, so entities made this way pass
            ' through the same Initialize call as ones made directly.
            Return New Product(es)
        End Function

        Private Shared Sub __Product_Created(ByVal e As Product)
            ' Forwards to the partial Product_Created hook. If no implementation of that partial
            ' method exists, VB drops the call and this does nothing.
            e.Product_Created()
        End Sub

        Private Shared Function __Product_AllowSaveWithErrors(ByVal e As Product) As Boolean
            ' Returns False for every entity, whatever its state or errors.
            Return False
        End Function
#End Region

        ''' <summary>
        ''' Shadows hides the base member of the same name and exposes it with the concrete
        ''' command-set type, so callers need no cast.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Product, Product.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Re-exposes the base Methods with the concrete EntityMethodSet type for this entity.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Product, Product.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Exposes the base property set as PropertySet, the type named in the base class's type
        ''' arguments, so the typed accessors Id, Name and OrderHeaders are reachable.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As Product.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over this entity's property objects. Each accessor looks its item up by the
        ''' matching shared entry.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Product, Product.DetailsClass)

            Public Sub New()
                MyBase.New()
            End Sub

            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer)
                Get
                    ' TryCast yields Nothing instead of throwing if the stored item is not an
                    ' Integer storage property.
                    Return TryCast(MyBase.GetItem(Product.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property Name() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String)
                Get
                    ' Same lookup as Id, keyed by the Name entry and cast to the String storage
                    ' property type.
                    Return TryCast(MyBase.GetItem(Product.DetailsClass.PropertySetProperties.Name), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property OrderHeaders() As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader)
                Get
                    ' Keyed by the OrderHeaders entry and cast to the collection property type;
                    ' yields Nothing on a type mismatch.
                    Return TryCast(MyBase.GetItem(Product.DetailsClass.PropertySetProperties.OrderHeaders), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader))
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Holds one shared entry per property. Each entry joins the property's name to its storage
        ''' stub and to the shared callbacks below. Friend limits use to this assembly.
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
            ''' Arguments are given in this order: name, stub, read-only check, validation,
            ''' implementation getter, implementation setter, change notification. Each callback is
            ''' one of the _Id_ functions in the region below.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer).Entry( _
                "Id", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer).Data)(AddressOf _Id_Stub), _
                AddressOf _Id_ComputeIsReadOnly, _
                AddressOf _Id_Validate, _
                AddressOf _Id_GetImplementationValue, _
                AddressOf _Id_SetImplementationValue, _
                AddressOf _Id_OnValueChanged)

            ''' <summary>
            ''' Built exactly like the Id entry, but String-typed and pointing at the _Name_
            ''' callbacks.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Name As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String).Entry( _
                "Name", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String).Data)(AddressOf _Name_Stub), _
                AddressOf _Name_ComputeIsReadOnly, _
                AddressOf _Name_Validate, _
                AddressOf _Name_GetImplementationValue, _
                AddressOf _Name_SetImplementationValue, _
                AddressOf _Name_OnValueChanged)

            ''' <summary>
            ''' A collection entry takes only a stub, a referenced-entities function and a
            ''' collection getter. It has no setter, validation or change callbacks, which matches
            ''' the read-only OrderHeaders property.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeaders As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader).Entry( _
                "OrderHeaders", _
                New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader).Data)(AddressOf _OrderHeaders_Stub), _
                AddressOf _OrderHeaders_GetReferencedEntities, _
                AddressOf _OrderHeaders_GetEntityCollection)

#Region "Id Property"
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, Integer).Data), ByVal d As Product.DetailsClass, ByVal sf As Object)
                ' Calls c with the details object, that object's own _Id field and the sf value
                ' passed through unchanged. This lets shared code reach per-instance storage.
                c(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Product) As Boolean
                ' Always False: Id is never treated as read-only here, whatever the entity e
                ' holds.
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Product, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                ' Forwards to the partial Id_Validate so user code can add messages to r. With no
                ' implementation, the call is removed and nothing is added.
                e.Id_Validate(r)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As Product.DetailsClass) As Integer
                ' Reads straight from the stored entity, whose shape is IImplementation below.
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As Product.DetailsClass, ByVal v As Integer)
                ' Writes straight to the stored entity's Id.
                d.ImplementationEntity.Id = v
            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As Product)
                ' Forwards to the partial Id_Changed. It is a no-op when no user implementation
                ' exists.
                e.Id_Changed()
            End Sub
#End Region

#Region "Name Property"
            Private Shared Sub _Name_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Product, Product.DetailsClass, String).Data), ByVal d As Product.DetailsClass, ByVal sf As Object)
                ' Hands the callback this instance's _Name field, the same way _Id_Stub hands out
                ' _Id.
                c(d, d._Name, sf)
            End Sub

            Private Shared Function _Name_ComputeIsReadOnly(ByVal e As Product) As Boolean
                ' Always False, so Name is never computed read-only.
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Name_Validate(ByVal e As Product, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                ' Passes the results builder to the partial Name_Validate. With no user
                ' implementation, nothing is reported.
                e.Name_Validate(r)
            End Sub

            Private Shared Function _Name_GetImplementationValue(ByVal d As Product.DetailsClass) As String
                ' Reads Name from the stored entity.
                Return d.ImplementationEntity.Name
            End Function

            Private Shared Sub _Name_SetImplementationValue(ByVal d As Product.DetailsClass, ByVal v As String)
                ' Writes Name to the stored entity.
                d.ImplementationEntity.Name = v
            End Sub

            Private Shared Sub _Name_OnValueChanged(ByVal e As Product)
                ' Forwards to the partial Name_Changed, which is empty unless user code supplies
                ' it.
                e.Name_Changed()
            End Sub
#End Region

#Region "OrderHeaders Property"
            Private Shared Sub _OrderHeaders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of Product.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of Product, Product.DetailsClass, LightSwitchApplication.OrderHeader).Data), ByVal d As Product.DetailsClass, ByVal sf As Object)
                ' Hands the callback this instance's _OrderHeaders storage along with sf.
                c(d, d._OrderHeaders, sf)
            End Sub

            Private Shared Function _OrderHeaders_GetReferencedEntities(ByVal d As Product.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of LightSwitchApplication.OrderHeader)
                ' Asks the details object for the related OrderHeader entities, passing both the
                ' shared entry and this instance's storage field. The result is typed as
                ' OrderHeader.
                Return d.GetReferencedEntities(Of LightSwitchApplication.OrderHeader, LightSwitchApplication.OrderHeader.DetailsClass)(Product.DetailsClass.PropertySetProperties.OrderHeaders, d._OrderHeaders)
            End Function

            Private Shared Function _OrderHeaders_GetEntityCollection(ByVal d As Product.DetailsClass) As Global.System.Collections.IEnumerable
                ' Returns the stored entity's collection as a non-generic IEnumerable, matching
                ' the untyped OrderHeaders member of IImplementation.
                Return d.ImplementationEntity.OrderHeaders
            End Function
#End Region
        End Class

        ' Shape of the stored entity behind this class. Computed properties are not stored, so
        ' they do not appear here; references are seen as IEntityImplementation.
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            ''' <summary>
            ''' The stored Id that _Id_GetImplementationValue reads and _Id_SetImplementationValue
            ''' writes.
            ''' </summary>
            Property Id() As Integer
            ''' <summary>
            ''' The stored Name that the Name implementation callbacks read and write.
            ''' </summary>
            Property Name() As String
            ''' <summary>
            ''' Read-only and untyped. _OrderHeaders_GetEntityCollection returns it as is, without
            ''' any cast to OrderHeader.
            ''' </summary>
            ReadOnly Property OrderHeaders() As Global.System.Collections.IEnumerable
        End Interface
    End Class
End Class
