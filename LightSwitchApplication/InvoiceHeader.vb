' Defines the InvoiceHeader entity: a header record with an invoice date, a from/to period,
' several money amounts, a link to one Carrier and two child collections, InvoiceDetails and
' OrderHeaders. Every public property reads or writes through EntityDetails, keyed by a shared
' entry in DetailsClass.PropertySetProperties. Each entry holds delegates that move the value to
' and from the ImplementationEntity described by IImplementation, adjust dates, run validation and
' call the FromDate, ToDate and Carrier change hooks. PaidAmount is the only computed value: the
' framework calls _PaidAmount_ComputeValue, which runs PaidAmount_Compute to add up PaidAmount
' over InvoiceDetails. Per-instance values live in the Data fields of DetailsClass, and the shared
' entries reach those fields only through their Stub methods.
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Details
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Security

''' <summary>
''' Sealed entity type. Its second generic argument ties it to the nested DetailsClass, which owns
''' the per-instance property storage and the command, method and property sets.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class InvoiceHeader
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of InvoiceHeader, InvoiceHeader.DetailsClass)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        ' Forwards Nothing as the entity set, so this constructor makes an instance that is not
        ' yet attached to any set. Both constructors still run the same details initialisation.
        Me.New(Nothing)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of InvoiceHeader))
        ' The base constructor must receive the entity set before the details are initialised.
        ' DataWorkspace later walks from Details.EntitySet to the data service.
        MyBase.New(entitySet)
        ' Initialises the details for this instance. Every property accessor below goes through
        ' EntityDetails and the per-instance Data fields that the details hold, so this call has
        ' to finish before any property is read or written.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).Initialize(Me)
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property Application As Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' Returns the shared Application.Current, typed over this program's DataWorkspace. It
            ' is the same object for every InvoiceHeader instance.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private ReadOnly Property DataWorkspace As DataWorkspace
        Get
            ' Walks from this entity's details to its entity set, then to that set's data service
            ' and finally to the data service's workspace, casting the result to the program's
            ' DataWorkspace type. The result depends on the entity set this instance belongs to.
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' Integer key property. Like every stored property here, it holds no field of its own; the
    ''' value lives in DetailsClass._Id and in the implementation entity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property Id As Integer
        Get
            ' Reads through the Id entry. The entry's get delegate, _Id_GetImplementationValue,
            ' takes the value from ImplementationEntity.Id.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Integer)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            ' Writing goes through the Id entry. The entry's set delegate writes
            ' ImplementationEntity.Id unchanged, and its change delegate does nothing.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Integer)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property InvoiceDate As Date
        Get
            ' Reads the stored date through the InvoiceDate entry in PropertySetProperties.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceDate)
        End Get
        Set(ByVal value As Date)
            ' The entry's set delegate passes the value through ClearDateTimeKind before it
            ' reaches the implementation entity. It does not use TruncateDate, so InvoiceDate is
            ' adjusted differently from FromDate and ToDate.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceDate, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property FromDate As Date
        Get
            ' Reads through the FromDate entry. The value was stored after TruncateDate in
            ' _FromDate_SetImplementationValue.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.FromDate)
        End Get
        Set(ByVal value As Date)
            ' Setting FromDate runs TruncateDate on the value, stores it and then calls the
            ' FromDate_Changed hook through _FromDate_OnValueChanged.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.FromDate, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property ToDate As Date
        Get
            ' Reads through the ToDate entry, which pairs with FromDate and is stored the same
            ' way.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.ToDate)
        End Get
        Set(ByVal value As Date)
            ' Setting ToDate also runs TruncateDate and then calls ToDate_Changed through the
            ' entry's change delegate.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Date)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.ToDate, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property InvoiceTotal As Decimal
        Get
            ' A stored decimal, not computed. Its entry is an EntityStorageProperty, and the
            ' entry's validate delegate forwards to InvoiceTotal_Validate.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceTotal)
        End Get
        Set(ByVal value As Decimal)
            ' Writes ImplementationEntity.InvoiceTotal without conversion. The InvoiceTotal
            ' entry's change delegate is empty.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceTotal, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property Advance As Decimal
        Get
            ' Advance is stored like InvoiceTotal. Its entry has an empty validate delegate and an
            ' empty change delegate.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Advance)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Advance, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property PaidAmount As Decimal
        Get
            ' Read-only, with no setter and no IImplementation member. The value is not stored in
            ' the implementation entity. The framework supplies it from the computed entry, whose
            ' compute delegate sums InvoiceDetails through PaidAmount_Compute.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.PaidAmount)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property Adjustment As Global.System.Nullable(Of Decimal)
        Get
            ' The only nullable stored property. Nothing passes through the getter and setter
            ' unchanged, so callers must treat an unset Adjustment separately from zero.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Global.System.Nullable(Of Decimal))(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Adjustment)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Global.System.Nullable(Of Decimal))(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Adjustment, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property NetRemaining As Decimal
        Get
            ' NetRemaining is an ordinary stored decimal with a setter. This class never derives
            ' it from the other amounts, so whatever was last assigned or loaded is what this
            ' returns.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.NetRemaining)
        End Get
        Set(ByVal value As Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Decimal)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.NetRemaining, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property InvoiceDetails As Microsoft.LightSwitch.Framework.EntityCollection(Of InvoiceDetail)
        Get
            ' Returns the loaded child collection of InvoiceDetail through the InvoiceDetails
            ' collection entry. It is the same collection that PaidAmount_Compute iterates.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of InvoiceDetail)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceDetails)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property InvoiceDetailsQuery As Microsoft.LightSwitch.IDataServiceQueryable(Of InvoiceDetail)
        Get
            ' Uses the same InvoiceDetails entry but goes through GetQuery. It yields a composable
            ' IDataServiceQueryable over this header's details instead of the in-memory
            ' collection.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetQuery(Of InvoiceDetail)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.InvoiceDetails)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Property Carrier As Carrier
        Get
            ' Reference to one Carrier. The entry's get delegate converts the implementation
            ' entity's IEntityImplementation into a Carrier entity through d._Carrier.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of Carrier)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Carrier)
        End Get
        Set(ByVal value As Carrier)
            ' The entry's set delegate stores the Carrier's implementation object on the
            ' implementation entity, and then the change delegate calls Carrier_Changed.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).SetValue(Of Carrier)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.Carrier, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property OrderHeaders As Microsoft.LightSwitch.Framework.EntityCollection(Of OrderHeader)
        Get
            ' Child collection of OrderHeader, read through the OrderHeaders entry in the same way
            ' as InvoiceDetails.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetValue(Of OrderHeader)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public ReadOnly Property OrderHeadersQuery As Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        Get
            ' Query form of OrderHeaders, built through GetQuery on the same entry, so it can be
            ' filtered before the rows are loaded.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).GetQuery(Of OrderHeader)(Me, InvoiceHeader.DetailsClass.PropertySetProperties.OrderHeaders)
        End Get
    End Property

    Private Sub InvoiceTotal_Compute(ByRef result As Decimal)
        ' Set result to the desired field value
    End Sub

    Private Sub Advance_Compute(ByRef result As Decimal)
        ' Set result to the desired field value
    End Sub

    ''' <summary>
    ''' Reached only through _PaidAmount_Validate, which the computed PaidAmount entry registers as
    ''' its validation delegate. Any rule for PaidAmount must add its messages to results here.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub PaidAmount_Validate(ByVal results As EntityValidationResultsBuilder)

    End Sub

    ''' <summary>
    ''' Sums PaidAmount over every InvoiceDetail in this header's InvoiceDetails collection. For
    ''' example, details paying 100, 250.50 and 0 give 350.50. An empty collection leaves the sum at
    ''' 0.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub PaidAmount_Compute(ByRef result As Decimal)
        ' Set result to the desired field value
        Dim i As Decimal = 0
        ' Iterates the InvoiceDetails property, so the sum covers only the details in the
        ' collection this property returns when the value is computed.
        For Each invoiceDetail As InvoiceDetail In InvoiceDetails
            ' Decimal addition keeps exact cents. It raises OverflowException only if the running
            ' total passes Decimal.MaxValue.
            i = i + invoiceDetail.PaidAmount
        Next invoiceDetail

        ' Because result is ByRef, this assignment is the only way the sum reaches
        ' _PaidAmount_ComputeValue.
        result = i
    End Sub

    Private Sub NetRemaining_Compute(ByRef result As Decimal)
        ' Set result to the desired field value
    End Sub

    ''' <summary>
    ''' Called by _FromDate_OnValueChanged every time FromDate changes, after the truncated value
    ''' has been stored. Code that reacts to a new start date belongs here.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub FromDate_Changed()

    End Sub

    ''' <summary>
    ''' Called by _ToDate_OnValueChanged after each ToDate change. It pairs with FromDate_Changed
    ''' for work that depends on the whole period.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub ToDate_Changed()

    End Sub

    ''' <summary>
    ''' Called by _Carrier_OnValueChanged whenever the Carrier reference is set to another entity or
    ''' to Nothing.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub Carrier_Changed()

    End Sub

    ''' <summary>
    ''' Reached through _InvoiceTotal_Validate, the validate delegate of the InvoiceTotal entry.
    ''' Errors added to results apply to InvoiceTotal.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub InvoiceTotal_Validate(ByVal results As EntityValidationResultsBuilder)
        ' Check InvoiceTotal before save.
    End Sub

    ''' <summary>
    ''' Holds the per-instance storage for every InvoiceHeader property as one Data field per
    ''' property. Through its base class, it also exposes the typed command, method and property
    ''' sets. The nested PropertySetProperties entries reach these fields through their Stub
    ''' methods.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceHeader.DetailsClass.IImplementation, InvoiceHeader.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of InvoiceHeader, InvoiceHeader.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of InvoiceHeader, InvoiceHeader.DetailsClass))

        ''' <summary>
        ''' Shared registration for the entity type. It bundles the factory that builds an
        ''' InvoiceHeader for a set, the hook run after creation and the callback that decides
        ''' whether saving with errors is allowed.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __InvoiceHeaderEntry As New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).Entry(AddressOf __InvoiceHeader_CreateNew, AddressOf __InvoiceHeader_Created, AddressOf __InvoiceHeader_AllowSaveWithErrors)

        ''' <summary>
        ''' One Data slot per property for this instance. The Data types differ by kind:
        ''' EntityStorageProperty for stored values, EntityComputedProperty for PaidAmount,
        ''' EntityCollectionProperty for child lists and EntityReferenceProperty for Carrier.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _InvoiceDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _FromDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _ToDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _InvoiceTotal As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Advance As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data

        ''' <summary>
        ''' PaidAmount's slot uses the computed-property Data type, matching its entry, which has a
        ''' compute delegate instead of get and set delegates.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _PaidAmount As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data

        ''' <summary>
        ''' The slot type wraps Nullable(Of Decimal), so the framework keeps the unset state of
        ''' Adjustment apart from a zero amount.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Adjustment As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal)).Data

        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _NetRemaining As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data

        ''' <summary>
        ''' Collection slot used by _InvoiceDetails_GetReferencedEntities to resolve the child
        ''' InvoiceDetail entities for this header.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _InvoiceDetails As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail).Data

        ''' <summary>
        ''' Reference slot passed to GetImplementationValue, SetImplementationValue and
        ''' RefreshNavigationProperty in the Carrier delegates.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _Carrier As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier).Data

        ''' <summary>
        ''' Collection slot for the OrderHeader children, used by
        ''' _OrderHeaders_GetReferencedEntities.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
        Private _OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader).Data

        ''' <summary>
        ''' Reads one shared field of PropertySetProperties. That read makes the runtime initialise
        ''' PropertySetProperties, so every property entry exists before DetailsClass is used. The
        ''' local variable itself is never read.
        ''' </summary>
        Shared Sub New()
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer).Entry = InvoiceHeader.DetailsClass.PropertySetProperties.Id
        End Sub

        ''' <summary>
        ''' The members the implementation entity must provide. The ImplementationEntity getters and
        ''' setters in PropertySetProperties read and write these members directly.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Id As Integer
            Property InvoiceDate As Date
            Property FromDate As Date
            Property ToDate As Date
            Property InvoiceTotal As Decimal
            Property Advance As Decimal
            ''' <summary>
            ''' Nullable here as well, matching the Nullable(Of Decimal) that
            ''' _Adjustment_SetImplementationValue writes.
            ''' </summary>
            Property Adjustment As System.Nullable(Of Decimal)
            Property NetRemaining As Decimal
            ''' <summary>
            ''' Exposed only as a plain IEnumerable. _InvoiceDetails_GetEntityCollection hands it
            ''' back as is, and typed InvoiceDetail access goes through GetReferencedEntities.
            ''' </summary>
            ReadOnly Property InvoiceDetails As System.Collections.IEnumerable
            ''' <summary>
            ''' Typed as IEntityImplementation, not Carrier. The Carrier get and set delegates
            ''' convert between the two forms.
            ''' </summary>
            Property Carrier As Microsoft.LightSwitch.Internal.IEntityImplementation
            ReadOnly Property OrderHeaders As System.Collections.IEnumerable
        End Interface

        ''' <summary>
        ''' Factory registered in __InvoiceHeaderEntry. It always uses the constructor that takes an
        ''' entity set, so the new instance is tied to es.
        ''' </summary>
        Private Shared Function __InvoiceHeader_CreateNew(ByVal es As EntitySet(Of InvoiceHeader)) As InvoiceHeader
            Return New InvoiceHeader(es)
        End Function

        ''' <summary>
        ''' Runs after the framework creates a new InvoiceHeader, through the entry above. Defaults
        ''' for new invoices could be assigned here.
        ''' </summary>
        Private Shared Sub __InvoiceHeader_Created(ByVal e As InvoiceHeader)

        End Sub

        ''' <summary>
        ''' Returns False for every instance. This is the value the framework receives from the
        ''' allow-save-with-errors callback.
        ''' </summary>
        Private Shared Function __InvoiceHeader_AllowSaveWithErrors(ByVal e As InvoiceHeader) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Overloads the base member only to narrow the return type to this entity's
        ''' EntityCommandSet. It returns the same object as MyBase.Commands.
        ''' </summary>
        Public Overloads ReadOnly Property Commands As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of InvoiceHeader, InvoiceHeader.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Overloads ReadOnly Property Methods As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of InvoiceHeader, InvoiceHeader.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Narrows Properties to the nested PropertySet, so callers get typed per-property objects
        ''' such as Properties.PaidAmount without casting.
        ''' </summary>
        Public Overloads ReadOnly Property Properties As InvoiceHeader.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the per-property objects of one instance. Each getter looks up the item
        ''' keyed by the shared PropertySetProperties entry and casts it to the expected property
        ''' kind.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of InvoiceHeader, InvoiceHeader.DetailsClass)

            ''' <summary>
            ''' TryCast returns Nothing instead of throwing if the stored item is not an
            ''' EntityStorageProperty of Integer. Each accessor below follows the same pattern.
            ''' </summary>
            Public ReadOnly Property Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property InvoiceDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property FromDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.FromDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property ToDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.ToDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date))
                End Get
            End Property

            Public ReadOnly Property InvoiceTotal As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceTotal), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property Advance As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Advance), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal))
                End Get
            End Property

            ''' <summary>
            ''' Cast to EntityComputedProperty to match the PaidAmount entry. Casting it to the
            ''' storage type would yield Nothing.
            ''' </summary>
            Public ReadOnly Property PaidAmount As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.PaidAmount), Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property Adjustment As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Adjustment), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal)))
                End Get
            End Property

            Public ReadOnly Property NetRemaining As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.NetRemaining), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal))
                End Get
            End Property

            ''' <summary>
            ''' Collection-kind property object for InvoiceDetails. It gives framework-level access
            ''' to the relationship, as opposed to the entity collection itself.
            ''' </summary>
            Public ReadOnly Property InvoiceDetails As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceDetails), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail))
                End Get
            End Property

            ''' <summary>
            ''' Reference-kind property object for Carrier, matching the EntityReferenceProperty
            ''' entry with its refresh delegate.
            ''' </summary>
            Public ReadOnly Property Carrier As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Carrier), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier))
                End Get
            End Property

            Public ReadOnly Property OrderHeaders As Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeaders), Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Shared, type-level entries, one per property. Each entry registers the delegates the
        ''' framework calls for that property. Stored properties get six: stub, read-only check,
        ''' validate, get, set and change. The computed PaidAmount gets stub, validate and compute.
        ''' Collections get stub, referenced entities and raw collection. Carrier gets the six
        ''' stored ones plus refresh.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Friend Class PropertySetProperties

            ''' <summary>
            ''' Entry for Id. The string "Id" is the property name the framework uses for this
            ''' entry, and the delegates below follow the six-delegate storage pattern.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer).Entry("Id", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)

            ''' <summary>
            ''' Lets the shared entry reach this instance's _Id field. The callback receives the
            ''' details object, the Data slot and the sf argument unchanged.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Integer).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                ' Passes d._Id to the callback; the slot is the Data value stored in this
                ' instance's field.
                c.Invoke(d, d._Id, sf)
            End Sub

            ''' <summary>
            ''' Always False, so Id is never reported read-only by this entry, whatever the entity's
            ''' state.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Id_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' The get path for the stored value: it reads straight from the implementation entity
            ''' with no conversion.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Integer
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Integer)
                ' Integers need no normalisation, unlike the date setters, so the value is written
                ' as given.
                d.ImplementationEntity.Id = v
            End Sub

            ''' <summary>
            ''' Id has no change hook on InvoiceHeader, so nothing runs after it changes.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for InvoiceDate. It has the same shape as Id, but its set delegate adjusts the
            ''' Date value.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly InvoiceDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Entry("InvoiceDate", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data)(AddressOf _InvoiceDate_Stub), AddressOf _InvoiceDate_ComputeIsReadOnly, AddressOf _InvoiceDate_Validate, AddressOf _InvoiceDate_GetImplementationValue, AddressOf _InvoiceDate_SetImplementationValue, AddressOf _InvoiceDate_OnValueChanged)

            Private Shared Sub _InvoiceDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceDate, sf)
            End Sub

            Private Shared Function _InvoiceDate_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _InvoiceDate_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _InvoiceDate_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Date
                Return d.ImplementationEntity.InvoiceDate
            End Function

            Private Shared Sub _InvoiceDate_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Date)
                ' ClearDateTimeKind is applied before the write, so every InvoiceDate stored on
                ' the implementation entity has gone through it, whichever setter path was used.
                d.ImplementationEntity.InvoiceDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).ClearDateTimeKind(v)
            End Sub

            ''' <summary>
            ''' There is no InvoiceDate_Changed hook, so changing InvoiceDate triggers no entity
            ''' code.
            ''' </summary>
            Private Shared Sub _InvoiceDate_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for FromDate. Its change delegate is the only link from the framework to
            ''' FromDate_Changed.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly FromDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Entry("FromDate", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data)(AddressOf _FromDate_Stub), AddressOf _FromDate_ComputeIsReadOnly, AddressOf _FromDate_Validate, AddressOf _FromDate_GetImplementationValue, AddressOf _FromDate_SetImplementationValue, AddressOf _FromDate_OnValueChanged)

            Private Shared Sub _FromDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._FromDate, sf)
            End Sub

            Private Shared Function _FromDate_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _FromDate_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _FromDate_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Date
                Return d.ImplementationEntity.FromDate
            End Function

            Private Shared Sub _FromDate_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Date)
                ' TruncateDate is applied here rather than ClearDateTimeKind, so FromDate is
                ' stored differently from InvoiceDate.
                d.ImplementationEntity.FromDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _FromDate_OnValueChanged(ByVal e As InvoiceHeader)
                ' Forwards the change notification to the private hook on the entity instance e.
                e.FromDate_Changed()
            End Sub

            ''' <summary>
            ''' Entry for ToDate, with the same wiring as FromDate.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly ToDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Entry("ToDate", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data)(AddressOf _ToDate_Stub), AddressOf _ToDate_ComputeIsReadOnly, AddressOf _ToDate_Validate, AddressOf _ToDate_GetImplementationValue, AddressOf _ToDate_SetImplementationValue, AddressOf _ToDate_OnValueChanged)

            Private Shared Sub _ToDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Date).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._ToDate, sf)
            End Sub

            Private Shared Function _ToDate_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _ToDate_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _ToDate_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Date
                Return d.ImplementationEntity.ToDate
            End Function

            Private Shared Sub _ToDate_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Date)
                ' Uses the same TruncateDate as FromDate, so both ends of the period are stored in
                ' the same way.
                d.ImplementationEntity.ToDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of InvoiceHeader, InvoiceHeader.DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _ToDate_OnValueChanged(ByVal e As InvoiceHeader)
                ' Forwards to ToDate_Changed on the entity whose value changed.
                e.ToDate_Changed()
            End Sub

            ''' <summary>
            ''' Entry for InvoiceTotal. Of the six stored decimal and integer entries, it is the
            ''' only one whose validate delegate calls back into entity code.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly InvoiceTotal As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Entry("InvoiceTotal", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data)(AddressOf _InvoiceTotal_Stub), AddressOf _InvoiceTotal_ComputeIsReadOnly, AddressOf _InvoiceTotal_Validate, AddressOf _InvoiceTotal_GetImplementationValue, AddressOf _InvoiceTotal_SetImplementationValue, AddressOf _InvoiceTotal_OnValueChanged)

            Private Shared Sub _InvoiceTotal_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceTotal, sf)
            End Sub

            Private Shared Function _InvoiceTotal_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _InvoiceTotal_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                ' Hands the results builder to the entity's InvoiceTotal_Validate, so messages
                ' added there are collected with the other validation results.
                e.InvoiceTotal_Validate(r)
            End Sub

            Private Shared Function _InvoiceTotal_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.InvoiceTotal
            End Function

            Private Shared Sub _InvoiceTotal_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.InvoiceTotal = v
            End Sub

            ''' <summary>
            ''' InvoiceTotal has no change hook, so updates run no entity code.
            ''' </summary>
            Private Shared Sub _InvoiceTotal_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for Advance. It has no entity-side validation or change hook, and all its
            ''' delegates are pass-through or empty.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Advance As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Entry("Advance", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data)(AddressOf _Advance_Stub), AddressOf _Advance_ComputeIsReadOnly, AddressOf _Advance_Validate, AddressOf _Advance_GetImplementationValue, AddressOf _Advance_SetImplementationValue, AddressOf _Advance_OnValueChanged)

            Private Shared Sub _Advance_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Advance, sf)
            End Sub

            Private Shared Function _Advance_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Advance_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Advance_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.Advance
            End Function

            Private Shared Sub _Advance_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.Advance = v
            End Sub

            Private Shared Sub _Advance_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for the computed PaidAmount. It registers only stub, validate and compute
            ''' delegates: there is no set, read-only or change delegate, because the value is never
            ''' stored.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PaidAmount As New Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Entry("PaidAmount", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data)(AddressOf _PaidAmount_Stub), AddressOf _PaidAmount_Validate, AddressOf _PaidAmount_ComputeValue)

            Private Shared Sub _PaidAmount_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._PaidAmount, sf)
            End Sub

            ''' <summary>
            ''' Computed properties still validate. This forwards to the entity's
            ''' PaidAmount_Validate with the framework's results builder.
            ''' </summary>
            Private Shared Sub _PaidAmount_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
                e.PaidAmount_Validate(r)
            End Sub

            ''' <summary>
            ''' Produces the PaidAmount value whenever the framework asks for it, by running the
            ''' entity's summing routine.
            ''' </summary>
            Private Shared Function _PaidAmount_ComputeValue(ByVal e As InvoiceHeader) As Decimal
                ' Nothing for a Decimal is 0D, so the value is 0 if PaidAmount_Compute leaves
                ' result unassigned.
                Dim result As Decimal = Nothing
                ' result is passed ByRef, so the sum written by PaidAmount_Compute is what this
                ' function returns. Three details paying 10, 20 and 5 return 35.
                e.PaidAmount_Compute(result)
                Return result
            End Function

            ''' <summary>
            ''' Entry for Adjustment. Its generic type is Nullable(Of Decimal) throughout, from the
            ''' Data slot to the get and set delegates.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Adjustment As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal)).Entry("Adjustment", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal)).Data)(AddressOf _Adjustment_Stub), AddressOf _Adjustment_ComputeIsReadOnly, AddressOf _Adjustment_Validate, AddressOf _Adjustment_GetImplementationValue, AddressOf _Adjustment_SetImplementationValue, AddressOf _Adjustment_OnValueChanged)

            Private Shared Sub _Adjustment_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Global.System.Nullable(Of Decimal)).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Adjustment, sf)
            End Sub

            Private Shared Function _Adjustment_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Adjustment_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Adjustment_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Global.System.Nullable(Of Decimal)
                Return d.ImplementationEntity.Adjustment
            End Function

            Private Shared Sub _Adjustment_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Global.System.Nullable(Of Decimal))
                ' An unset Adjustment travels as Nothing into the implementation entity. No
                ' default is substituted.
                d.ImplementationEntity.Adjustment = v
            End Sub

            Private Shared Sub _Adjustment_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for NetRemaining, a stored decimal with an empty validate delegate and an
            ''' empty change delegate.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly NetRemaining As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Entry("NetRemaining", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data)(AddressOf _NetRemaining_Stub), AddressOf _NetRemaining_ComputeIsReadOnly, AddressOf _NetRemaining_Validate, AddressOf _NetRemaining_GetImplementationValue, AddressOf _NetRemaining_SetImplementationValue, AddressOf _NetRemaining_OnValueChanged)

            Private Shared Sub _NetRemaining_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Decimal).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._NetRemaining, sf)
            End Sub

            Private Shared Function _NetRemaining_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _NetRemaining_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _NetRemaining_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Decimal
                Return d.ImplementationEntity.NetRemaining
            End Function

            Private Shared Sub _NetRemaining_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Decimal)
                d.ImplementationEntity.NetRemaining = v
            End Sub

            Private Shared Sub _NetRemaining_OnValueChanged(ByVal e As InvoiceHeader)
            End Sub

            ''' <summary>
            ''' Entry for the InvoiceDetails collection. It registers the stub, a resolver for the
            ''' typed child entities and access to the raw implementation collection.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly InvoiceDetails As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail).Entry("InvoiceDetails", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail).Data)(AddressOf _InvoiceDetails_Stub), AddressOf _InvoiceDetails_GetReferencedEntities, AddressOf _InvoiceDetails_GetEntityCollection)

            Private Shared Sub _InvoiceDetails_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, InvoiceDetail).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceDetails, sf)
            End Sub

            ''' <summary>
            ''' Resolves this header's children as typed InvoiceDetail entities, using the shared
            ''' InvoiceDetails entry together with the instance's _InvoiceDetails slot.
            ''' </summary>
            Private Shared Function _InvoiceDetails_GetReferencedEntities(ByVal d As InvoiceHeader.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of InvoiceDetail)
                Return d.GetReferencedEntities(Of InvoiceDetail, InvoiceDetail.DetailsClass)(InvoiceDetails, d._InvoiceDetails)
            End Function

            Private Shared Function _InvoiceDetails_GetEntityCollection(ByVal d As InvoiceHeader.DetailsClass) As Global.System.Collections.IEnumerable
                ' Returns the implementation entity's untyped collection. GetReferencedEntities is
                ' the typed path.
                Return d.ImplementationEntity.InvoiceDetails
            End Function

            ''' <summary>
            ''' Entry for the Carrier reference. Unlike the stored entries, it adds a refresh
            ''' delegate so the framework can resync the navigation value from the implementation
            ''' entity.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Carrier As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier).Entry("Carrier", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier).Data)(AddressOf _Carrier_Stub), AddressOf _Carrier_ComputeIsReadOnly, AddressOf _Carrier_Validate, AddressOf _Carrier_GetImplementationValue, AddressOf _Carrier_SetImplementationValue, AddressOf _Carrier_Refresh, AddressOf _Carrier_OnValueChanged)

            Private Shared Sub _Carrier_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, Carrier).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Carrier, sf)
            End Sub

            Private Shared Function _Carrier_ComputeIsReadOnly(ByVal e As InvoiceHeader) As Boolean
                Dim result As Boolean = False
                Return result
            End Function

            Private Shared Sub _Carrier_Validate(ByVal e As InvoiceHeader, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Carrier_GetImplementationValue(ByVal d As InvoiceHeader.DetailsClass) As Carrier
                ' Reads i.Carrier from the implementation entity and maps it, through the Carrier
                ' entry and d._Carrier, to the Carrier entity type with its own DetailsClass.
                Return d.GetImplementationValue(Of Carrier, Carrier.DetailsClass)(Carrier, d._Carrier, Function(i As InvoiceHeader.DetailsClass.IImplementation) i.Carrier)
            End Function

            Private Shared Sub _Carrier_SetImplementationValue(ByVal d As InvoiceHeader.DetailsClass, ByVal v As Carrier)
                ' The lambda writes the Carrier's implementation object ev onto i.Carrier.
                ' SetImplementationValue produces ev from the Carrier entity v.
                d.SetImplementationValue(Of Carrier, Carrier.DetailsClass)(Carrier, d._Carrier, Sub(i As InvoiceHeader.DetailsClass.IImplementation, ev As Microsoft.LightSwitch.Internal.IEntityImplementation) i.Carrier = ev, v)
            End Sub

            Private Shared Sub _Carrier_Refresh(ByVal d As InvoiceHeader.DetailsClass)
                ' Re-reads i.Carrier and updates d._Carrier, so the exposed Carrier follows
                ' changes made at the implementation level.
                d.RefreshNavigationProperty(Of Carrier)(Carrier, d._Carrier, Function(i As InvoiceHeader.DetailsClass.IImplementation) i.Carrier)
            End Sub

            Private Shared Sub _Carrier_OnValueChanged(ByVal e As InvoiceHeader)
                ' Forwards to the entity's Carrier_Changed, the only change hook for a reference
                ' on this type.
                e.Carrier_Changed()
            End Sub

            ''' <summary>
            ''' Entry for the OrderHeaders collection, wired exactly like InvoiceDetails but typed
            ''' to OrderHeader.
            ''' </summary>
            <DebuggerBrowsable(DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeaders As New Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader).Entry("OrderHeaders", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Stub), AddressOf _OrderHeaders_GetReferencedEntities, AddressOf _OrderHeaders_GetEntityCollection)

            Private Shared Sub _OrderHeaders_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of InvoiceHeader.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityCollectionProperty(Of InvoiceHeader, InvoiceHeader.DetailsClass, OrderHeader).Data), ByVal d As InvoiceHeader.DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderHeaders, sf)
            End Sub

            Private Shared Function _OrderHeaders_GetReferencedEntities(ByVal d As InvoiceHeader.DetailsClass) As Global.System.Collections.Generic.IEnumerable(Of OrderHeader)
                ' Typed OrderHeader children for this header, resolved through the OrderHeaders
                ' entry and the instance's _OrderHeaders slot.
                Return d.GetReferencedEntities(Of OrderHeader, OrderHeader.DetailsClass)(OrderHeaders, d._OrderHeaders)
            End Function

            Private Shared Function _OrderHeaders_GetEntityCollection(ByVal d As InvoiceHeader.DetailsClass) As Global.System.Collections.IEnumerable
                ' Untyped collection straight from the implementation entity's OrderHeaders
                ' member.
                Return d.ImplementationEntity.OrderHeaders
            End Function

        End Class

    End Class

End Class
