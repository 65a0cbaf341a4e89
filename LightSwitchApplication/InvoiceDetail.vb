' Defines an invoice-payment detail entity for LightSwitch whose public properties hold no data
' themselves: each getter and setter passes a shared property entry to EntityDetails, which
' reaches per-instance storage kept in the nested DetailsClass. PropertySetProperties builds one
' entry per property, wiring a stub to the matching private Data field plus read-only, validation,
' get, set and change hooks, and the InvoiceHeader reference also gets a refresh hook. Values
' cross to the underlying implementation object through IImplementation, and both date fields pass
' through TruncateDate on the way in. Option Strict Off lets implicit narrowing conversions
' compile in this file.
Option Strict Off
Option Explicit On

Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details

''' <summary>
''' An entity with six stored values (Id, PaidDate, PaidAmount, PaidBy, ChequeDate, ChequeDetails)
''' and one reference to an InvoiceHeader. The class is NotInheritable, so any behaviour beyond what
''' is shown has to go through the hooks in PropertySetProperties rather than overrides.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public NotInheritable Class InvoiceDetail
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of InvoiceDetail, InvoiceDetail.DetailsClass)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        ' An entity made this way starts without an owning set.
        Me.New(Nothing)
    End Sub

    ''' <summary>
    ''' Main constructor used both by the parameterless overload and by __InvoiceDetail_CreateNew,
    ''' so every instance created in this file goes through this path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of InvoiceDetail))
        ' VB requires the base constructor call to come first; the per-entity details can only be
        ' set up once the base object exists.
        MyBase.New(entitySet)
        ' Sets up the DetailsClass for this entity. It must run before any property accessor below
        ' is used, because each accessor reads and writes through these details rather than
        ' through fields on the entity.
        Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Reads the shared current application instance, so its value is the same for every
    ''' InvoiceDetail and does not depend on this entity's set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property Application() As Global.Microsoft.LightSwitch.IApplication(Of Global.LightSwitchApplication.DataWorkspace)
        Get
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    ''' <summary>
    ''' Walks entity, then its entity set, then that set's data service, to reach the data
    ''' workspace; the result therefore depends on the entity belonging to a set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private ReadOnly Property DataWorkspace() As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Each hop goes through a Details object, so a change in how the entity is attached
            ' changes which workspace is returned.
            Return Me.Details.EntitySet.Details.DataService.Details.DataWorkspace
        End Get
    End Property

#Region " Commands/Methods "

#End Region


#Region " Properties "

#Region " Id "

    ''' <summary>
    ''' Key value. Both directions go through EntityDetails using the Id entry, so the value lives
    ''' in the DetailsClass storage, not on this object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property Id() As Integer
        Get
            ' The generic type argument must match the entry's declared type (Integer here); a
            ' mismatch between the accessor type and the entry type would not line up with the
            ' storage field.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

#End Region

#Region " PaidDate "

    ''' <summary>
    ''' Non-nullable date: assigning Nothing in VB yields Date.MinValue rather than an empty value,
    ''' unlike ChequeDate below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property PaidDate() As Date
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of Date)(Me, DetailsClass.PropertySetProperties.PaidDate)
        End Get
        Set(ByVal value As Date)
            ' Setting flows to the PaidDate entry, whose set hook later truncates the value with
            ' TruncateDate before it reaches the implementation entity.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of Date)(Me, DetailsClass.PropertySetProperties.PaidDate, value)
        End Set
    End Property

#End Region

#Region " PaidAmount "

    ''' <summary>
    ''' Decimal value type: assigning Nothing stores 0D, so "not paid" cannot be told apart from a
    ''' zero amount by this property alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property PaidAmount() As Decimal
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of Decimal)(Me, DetailsClass.PropertySetProperties.PaidAmount)
        End Get
        Set(ByVal value As Decimal)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of Decimal)(Me, DetailsClass.PropertySetProperties.PaidAmount, value)
        End Set
    End Property

#End Region

#Region " PaidBy "

    ''' <summary>
    ''' Reference-type text, so Nothing is a possible stored value; no validation hook in this file
    ''' rejects it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property PaidBy() As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.PaidBy)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.PaidBy, value)
        End Set
    End Property

#End Region

#Region " ChequeDate "

    ''' <summary>
    ''' Nullable date, so a detail without a cheque can keep this as Nothing; the set hook passes
    ''' the nullable value to the TruncateDate overload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ChequeDate() As Date?
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of Date?)(Me, DetailsClass.PropertySetProperties.ChequeDate)
        End Get
        Set(ByVal value As Date?)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of Date?)(Me, DetailsClass.PropertySetProperties.ChequeDate, value)
        End Set
    End Property

#End Region

#Region " ChequeDetails "

    ''' <summary>
    ''' Free text paired with ChequeDate; nothing in this file ties the two together or requires one
    ''' when the other is set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property ChequeDetails() As String
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of String)(Me, DetailsClass.PropertySetProperties.ChequeDetails)
        End Get
        Set(ByVal value As String)
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of String)(Me, DetailsClass.PropertySetProperties.ChequeDetails, value)
        End Set
    End Property

#End Region

#Region " InvoiceHeader "

    ''' <summary>
    ''' Reference to the owning invoice header. Unlike the stored properties, its entry is an
    ''' EntityReferenceProperty, so reads and writes go through navigation helpers in
    ''' PropertySetProperties rather than a plain field copy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property InvoiceHeader() As Global.LightSwitchApplication.InvoiceHeader
        Get
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).GetValue(Of Global.LightSwitchApplication.InvoiceHeader)(Me, DetailsClass.PropertySetProperties.InvoiceHeader)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.InvoiceHeader)
            ' Assigning here routes through _InvoiceHeader_SetImplementationValue, which converts
            ' the entity to the implementation-level object the underlying store expects.
            Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).SetValue(Of Global.LightSwitchApplication.InvoiceHeader)(Me, DetailsClass.PropertySetProperties.InvoiceHeader, value)
        End Set
    End Property

#End Region

#End Region

    ''' <summary>
    ''' Per-entity details object: it owns one Data field per property, and the framework reaches
    ''' those fields only through the stubs defined in PropertySetProperties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass, DetailsClass.IImplementation, DetailsClass.PropertySet, Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of InvoiceDetail, DetailsClass), Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of InvoiceDetail, DetailsClass))

        ''' <summary>
        ''' Shared lifecycle entry: it supplies how to construct an entity for a set, what to run
        ''' after creation, and whether saving with validation errors is allowed.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private Shared ReadOnly __InvoiceDetailEntry As Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).Entry = New Global.Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceDetail, DetailsClass).Entry(AddressOf __InvoiceDetail_CreateNew, AddressOf __InvoiceDetail_Created, AddressOf __InvoiceDetail_AllowSaveWithErrors)

        ''' <summary>
        ''' Per-instance storage for Id; private, so only _Id_Stub can hand it to framework code.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Id As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Data

        ''' <summary>
        ''' Storage for PaidDate, reached through _PaidDate_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PaidDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date).Data

        ''' <summary>
        ''' Storage for PaidAmount, reached through _PaidAmount_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PaidAmount As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal).Data

        ''' <summary>
        ''' Storage for PaidBy, reached through _PaidBy_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _PaidBy As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data

        ''' <summary>
        ''' Storage for the nullable ChequeDate, reached through _ChequeDate_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ChequeDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?).Data

        ''' <summary>
        ''' Storage for ChequeDetails, reached through _ChequeDetails_Stub.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _ChequeDetails As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data

        ''' <summary>
        ''' Reference data for InvoiceHeader, of the EntityReferenceProperty kind, which the get,
        ''' set and refresh helpers all receive alongside the entry.
        ''' </summary>
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _InvoiceHeader As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader).Data

        ''' <summary>
        ''' Shared constructor for DetailsClass. It exists so that touching this class also
        ''' initializes PropertySetProperties.
        ''' </summary>
        Shared Sub New()
            ' The local is never read. Accessing a shared field of PropertySetProperties forces
            ' that class's shared initializers to run, so all seven entries exist before any
            ' DetailsClass is in use.
            Dim initializeEntry As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        ''' <summary>
        ''' Factory handed to the lifecycle entry: it builds an entity already bound to the given
        ''' set, using the public set-taking constructor.
        ''' </summary>
        Private Shared Function __InvoiceDetail_CreateNew(ByVal es As Global.Microsoft.LightSwitch.Framework.EntitySet(Of InvoiceDetail)) As InvoiceDetail
            Return New InvoiceDetail(es)
        End Function

        ''' <summary>
        ''' Post-creation hook; it is empty, so a new detail gets no default values here (for
        ''' example, PaidDate stays at its type default).
        ''' </summary>
        Private Shared Sub __InvoiceDetail_Created(ByVal e As InvoiceDetail)
        End Sub

        ''' <summary>
        ''' Returns False, so an InvoiceDetail with validation errors is not allowed to be saved
        ''' through this hook.
        ''' </summary>
        Private Shared Function __InvoiceDetail_AllowSaveWithErrors(ByVal e As InvoiceDetail) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Public parameterless constructor; the framework creates the details object itself, then
        ''' Initialize in the entity constructor ties it to an entity.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Shadows the base member only to expose the typed command set; the value is the base one
        ''' unchanged.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Global.Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of InvoiceDetail, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Typed view of the base method set, returned unchanged.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Global.Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of InvoiceDetail, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Typed view of the property set, so callers get the per-property accessors of the nested
        ''' PropertySet.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed lookup over the property entries: each accessor fetches the item registered for an
        ''' entry and casts it to the matching generic property type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of InvoiceDetail, DetailsClass)

            ''' <summary>
            ''' Plain constructor; all lookups happen lazily in the accessors below.
            ''' </summary>
            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' TryCast yields Nothing instead of throwing if the stored item is not this exact
            ''' EntityStorageProperty type, so callers must expect Nothing on a mismatch.
            ''' </summary>
            Public Shadows ReadOnly Property Id() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.Id), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer))
                End Get
            End Property

            ''' <summary>
            ''' Same lookup pattern, keyed by the PaidDate entry and typed to Date.
            ''' </summary>
            Public Shadows ReadOnly Property PaidDate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.PaidDate), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date))
                End Get
            End Property

            ''' <summary>
            ''' Lookup keyed by the PaidAmount entry, typed to Decimal.
            ''' </summary>
            Public Shadows ReadOnly Property PaidAmount() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.PaidAmount), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal))
                End Get
            End Property

            ''' <summary>
            ''' Lookup keyed by the PaidBy entry, typed to String.
            ''' </summary>
            Public Shadows ReadOnly Property PaidBy() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.PaidBy), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' Typed to Date?, matching the nullable entry; casting to a Date-typed property would
            ''' give Nothing.
            ''' </summary>
            Public Shadows ReadOnly Property ChequeDate() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.ChequeDate), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?))
                End Get
            End Property

            ''' <summary>
            ''' Lookup keyed by the ChequeDetails entry, typed to String.
            ''' </summary>
            Public Shadows ReadOnly Property ChequeDetails() As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.ChequeDetails), Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String))
                End Get
            End Property

            ''' <summary>
            ''' The only reference-kind property, so the cast targets EntityReferenceProperty rather
            ''' than EntityStorageProperty.
            ''' </summary>
            Public Shadows ReadOnly Property InvoiceHeader() As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader)
                Get
                    Return TryCast(Me.GetItem(PropertySetProperties.InvoiceHeader), Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Registry of one shared entry per property, each built from a name string and the set of
        ''' shared hooks that follow it; the entries are the keys used by every accessor in this
        ''' file.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>  _
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend Class PropertySetProperties

            ''' <summary>
            ''' Entry arguments in order: registered name, stub to the storage field, read-only
            ''' hook, validation hook, get from implementation, set to implementation, change hook.
            ''' Swapping the order would wire the wrong callback to a slot.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Id As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Entry("Id", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Receives a callback and a DetailsClass, then calls the callback with this instance's
            ''' own _Id field and the passed-through sf object, so code holding only the entry can
            ''' reach the private field.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' Returns False in every case, so Id is never marked read-only by this hook.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no validation results are added for Id.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Reads straight from the implementation entity with no conversion.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            ''' <summary>
            ''' Writes straight to the implementation entity with no conversion.
            ''' </summary>
            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                d.ImplementationEntity.Id = v
            End Sub

            ''' <summary>
            ''' No side effects run when Id changes.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Same seven-slot layout as the Id entry, registered under "PaidDate".
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly PaidDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date).Entry("PaidDate", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date).Data)(AddressOf _PaidDate_Stub), AddressOf _PaidDate_ComputeIsReadOnly, AddressOf _PaidDate_Validate, AddressOf _PaidDate_GetImplementationValue, AddressOf _PaidDate_SetImplementationValue, AddressOf _PaidDate_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _PaidDate field to the callback.
            ''' </summary>
            Private Shared Sub _PaidDate_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._PaidDate, sf)
            End Sub

            ''' <summary>
            ''' Always False, so PaidDate stays editable.
            ''' </summary>
            Private Shared Function _PaidDate_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no rule here limits the paid date.
            ''' </summary>
            Private Shared Sub _PaidDate_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returned as stored; any truncation already happened on the way in.
            ''' </summary>
            Private Shared Function _PaidDate_GetImplementationValue(ByVal d As DetailsClass) As Date
                Return d.ImplementationEntity.PaidDate
            End Function

            ''' <summary>
            ''' The value is run through TruncateDate first, so what the implementation entity holds
            ''' is the TruncateDate result, not necessarily v itself.
            ''' </summary>
            Private Shared Sub _PaidDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Date)
                d.ImplementationEntity.PaidDate = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of InvoiceDetail, DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' Nothing is recomputed when PaidDate changes.
            ''' </summary>
            Private Shared Sub _PaidDate_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Entry for PaidAmount, built the same way with Decimal as the value type.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly PaidAmount As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal).Entry("PaidAmount", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal).Data)(AddressOf _PaidAmount_Stub), AddressOf _PaidAmount_ComputeIsReadOnly, AddressOf _PaidAmount_Validate, AddressOf _PaidAmount_GetImplementationValue, AddressOf _PaidAmount_SetImplementationValue, AddressOf _PaidAmount_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _PaidAmount field to the callback.
            ''' </summary>
            Private Shared Sub _PaidAmount_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Decimal).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._PaidAmount, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _PaidAmount_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so negative or zero amounts are not rejected here.
            ''' </summary>
            Private Shared Sub _PaidAmount_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Direct read of the stored amount.
            ''' </summary>
            Private Shared Function _PaidAmount_GetImplementationValue(ByVal d As DetailsClass) As Decimal
                Return d.ImplementationEntity.PaidAmount
            End Function

            ''' <summary>
            ''' Direct write, with no rounding or scaling applied to v.
            ''' </summary>
            Private Shared Sub _PaidAmount_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.PaidAmount = v
            End Sub

            ''' <summary>
            ''' No side effects on change.
            ''' </summary>
            Private Shared Sub _PaidAmount_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Entry for PaidBy with String as the value type.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly PaidBy As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Entry("PaidBy", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data)(AddressOf _PaidBy_Stub), AddressOf _PaidBy_ComputeIsReadOnly, AddressOf _PaidBy_Validate, AddressOf _PaidBy_GetImplementationValue, AddressOf _PaidBy_SetImplementationValue, AddressOf _PaidBy_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _PaidBy field to the callback.
            ''' </summary>
            Private Shared Sub _PaidBy_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._PaidBy, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _PaidBy_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so Nothing or empty text passes this hook.
            ''' </summary>
            Private Shared Sub _PaidBy_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Direct read from the implementation entity.
            ''' </summary>
            Private Shared Function _PaidBy_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.PaidBy
            End Function

            ''' <summary>
            ''' Direct write, so the text is stored exactly as given.
            ''' </summary>
            Private Shared Sub _PaidBy_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.PaidBy = v
            End Sub

            ''' <summary>
            ''' No side effects on change.
            ''' </summary>
            Private Shared Sub _PaidBy_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Entry for ChequeDate using the nullable Date? type, which lets the stored value be
            ''' absent.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ChequeDate As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?).Entry("ChequeDate", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?).Data)(AddressOf _ChequeDate_Stub), AddressOf _ChequeDate_ComputeIsReadOnly, AddressOf _ChequeDate_Validate, AddressOf _ChequeDate_GetImplementationValue, AddressOf _ChequeDate_SetImplementationValue, AddressOf _ChequeDate_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _ChequeDate field to the callback.
            ''' </summary>
            Private Shared Sub _ChequeDate_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, Date?).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._ChequeDate, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _ChequeDate_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so a cheque date is not checked against PaidDate or anything else.
            ''' </summary>
            Private Shared Sub _ChequeDate_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Returns the stored nullable value, including Nothing.
            ''' </summary>
            Private Shared Function _ChequeDate_GetImplementationValue(ByVal d As DetailsClass) As Date?
                Return d.ImplementationEntity.ChequeDate
            End Function

            ''' <summary>
            ''' Like PaidDate, passes through TruncateDate, here the nullable overload, before being
            ''' written.
            ''' </summary>
            Private Shared Sub _ChequeDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Date?)
                d.ImplementationEntity.ChequeDate = Global.Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of InvoiceDetail, DetailsClass).TruncateDate(v)
            End Sub

            ''' <summary>
            ''' No side effects on change.
            ''' </summary>
            Private Shared Sub _ChequeDate_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Entry for ChequeDetails with String as the value type.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly ChequeDetails As Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Entry("ChequeDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data)(AddressOf _ChequeDetails_Stub), AddressOf _ChequeDetails_ComputeIsReadOnly, AddressOf _ChequeDetails_Validate, AddressOf _ChequeDetails_GetImplementationValue, AddressOf _ChequeDetails_SetImplementationValue, AddressOf _ChequeDetails_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _ChequeDetails field to the callback.
            ''' </summary>
            Private Shared Sub _ChequeDetails_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceDetail, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._ChequeDetails, sf)
            End Sub

            ''' <summary>
            ''' Always False.
            ''' </summary>
            Private Shared Function _ChequeDetails_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so no check ties this text to ChequeDate.
            ''' </summary>
            Private Shared Sub _ChequeDetails_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Direct read from the implementation entity.
            ''' </summary>
            Private Shared Function _ChequeDetails_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.ChequeDetails
            End Function

            ''' <summary>
            ''' Direct write of the text as given.
            ''' </summary>
            Private Shared Sub _ChequeDetails_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.ChequeDetails = v
            End Sub

            ''' <summary>
            ''' No side effects on change.
            ''' </summary>
            Private Shared Sub _ChequeDetails_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

            ''' <summary>
            ''' Reference entries take seven delegates after the stub rather than six:
            ''' _InvoiceHeader_Refresh sits between the set hook and the change hook.
            ''' </summary>
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly InvoiceHeader As Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader).Entry("InvoiceHeader", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader).Data)(AddressOf _InvoiceHeader_Stub), AddressOf _InvoiceHeader_ComputeIsReadOnly, AddressOf _InvoiceHeader_Validate, AddressOf _InvoiceHeader_GetImplementationValue, AddressOf _InvoiceHeader_SetImplementationValue, AddressOf _InvoiceHeader_Refresh, AddressOf _InvoiceHeader_OnValueChanged)

            ''' <summary>
            ''' Passes this instance's _InvoiceHeader reference data to the callback.
            ''' </summary>
            Private Shared Sub _InvoiceHeader_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceDetail, DetailsClass, Global.LightSwitchApplication.InvoiceHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._InvoiceHeader, sf)
            End Sub

            ''' <summary>
            ''' Always False, so the header link stays editable.
            ''' </summary>
            Private Shared Function _InvoiceHeader_ComputeIsReadOnly(ByVal e As InvoiceDetail) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            ''' <summary>
            ''' Empty, so a detail with no header is not flagged here.
            ''' </summary>
            Private Shared Sub _InvoiceHeader_Validate(ByVal e As InvoiceDetail, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' The implementation exposes the header only as IEntityImplementation, so the helper
            ''' is given the entry, the reference data and a lambda reading impl.InvoiceHeader,
            ''' typed with InvoiceHeader and its DetailsClass to return an InvoiceHeader.
            ''' </summary>
            Private Shared Function _InvoiceHeader_GetImplementationValue(ByVal d As DetailsClass) As Global.LightSwitchApplication.InvoiceHeader
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.InvoiceHeader, Global.LightSwitchApplication.InvoiceHeader.DetailsClass)(InvoiceHeader, d._InvoiceHeader, Function(impl) impl.InvoiceHeader)
            End Function

            ''' <summary>
            ''' Mirror of the getter: the helper receives a lambda that assigns the
            ''' implementation-level value ev to impl.InvoiceHeader, together with the entity v
            ''' being set.
            ''' </summary>
            Private Shared Sub _InvoiceHeader_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.LightSwitchApplication.InvoiceHeader)
                d.SetImplementationValue(Of Global.LightSwitchApplication.InvoiceHeader, Global.LightSwitchApplication.InvoiceHeader.DetailsClass)(InvoiceHeader, d._InvoiceHeader, Sub(impl, ev) impl.InvoiceHeader = ev, v)
            End Sub

            ''' <summary>
            ''' Re-reads the navigation value using the same entry, data field and reader lambda as
            ''' the getter, so the two must stay consistent.
            ''' </summary>
            Private Shared Sub _InvoiceHeader_Refresh(ByVal d As DetailsClass)
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.InvoiceHeader)(InvoiceHeader, d._InvoiceHeader, Function(impl) impl.InvoiceHeader)
            End Sub

            ''' <summary>
            ''' No side effects when the header changes.
            ''' </summary>
            Private Shared Sub _InvoiceHeader_OnValueChanged(ByVal e As InvoiceDetail)
            End Sub

        End Class

        ''' <summary>
        ''' Contract for the underlying implementation object that the get and set hooks read and
        ''' write through d.ImplementationEntity.
        ''' </summary>
        Public Interface IImplementation
            Inherits Global.Microsoft.LightSwitch.Internal.IEntityImplementation

            ''' <summary>
            ''' Mirrors the entity's Id type exactly; the hooks copy it with no conversion.
            ''' </summary>
            Property Id() As Integer

            ''' <summary>
            ''' Receives values only after TruncateDate has been applied by
            ''' _PaidDate_SetImplementationValue.
            ''' </summary>
            Property PaidDate() As Date

            ''' <summary>
            ''' Decimal, matching the PaidAmount entry.
            ''' </summary>
            Property PaidAmount() As Decimal

            ''' <summary>
            ''' String, matching the PaidBy entry.
            ''' </summary>
            Property PaidBy() As String

            ''' <summary>
            ''' Nullable, so the underlying store can hold a missing cheque date.
            ''' </summary>
            Property ChequeDate() As Date?

            ''' <summary>
            ''' String, matching the ChequeDetails entry.
            ''' </summary>
            Property ChequeDetails() As String

            ''' <summary>
            ''' Typed as IEntityImplementation rather than InvoiceHeader, which is why the
            ''' InvoiceHeader hooks go through the typed navigation helpers instead of a direct
            ''' assignment.
            ''' </summary>
            Property InvoiceHeader() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation

        End Interface
    End Class
End Class
