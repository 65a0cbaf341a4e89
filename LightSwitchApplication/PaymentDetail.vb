' Defines the payment record as a data-framework entity: stored Id, PaymentDate and Amount, a link
' to one OrderHeader, and a read-only Advance computed from that order. Every public property
' stores nothing on the entity itself. Each get or set goes through EntityDetails with a shared
' entry from PropertySetProperties, and that entry bundles the callbacks the framework invokes.
' The callbacks reach two things: the per-instance Data fields kept in DetailsClass, and the
' backing object described by IImplementation. The shared constructor of DetailsClass must build
' the entity entry and touch the property entries before any instance constructor calls
' Initialize.
Option Strict Off

Imports System
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Internal

''' <summary>
''' Passes itself and its DetailsClass as type arguments to EntityObject, so the framework's value,
''' command and method calls are typed to this entity rather than to a general entity.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
Public NotInheritable Class PaymentDetail
    Inherits EntityObject(Of PaymentDetail, PaymentDetail.DetailsClass)

#Region "Constructor"

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()

        ' Passes Nothing, so an entity built this way belongs to no entity set yet. It still goes
        ' through the other constructor, so Initialize runs for every instance.
        Me.New(Nothing)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of PaymentDetail))

        ' The base must be constructed before Initialize, because Initialize works on this
        ' instance's Details, which the base sets up.
        MyBase.New(entitySet)
        ' Registers this instance with the entity details machinery. The property getters and
        ' setters below depend on it, since they reach values only through EntityDetails.
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).Initialize(Me)

    End Sub

#End Region

#Region "Properties"
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' Application.Current is already typed with this application's DataWorkspace.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Walks from the entity's own details to its entity set, then to that set's data
            ' service, and then to the service's workspace, casting the result to this
            ' application's DataWorkspace. The workspace is therefore the one the entity was
            ' loaded into, which may differ from the one reached through Application.
            Return CType(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Id() As System.Int32
        Get
            ' Looks the value up by the shared Id entry. The framework finds the per-instance
            ' storage through that entry's stub, _Id_Stub, which supplies DetailsClass._Id.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).GetValue(Of System.Int32)(Me, PaymentDetail.DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As System.Int32)
            ' Assignment goes through the framework rather than a field, so the entry's read-only
            ' check, validation and change hook from PropertySetProperties all take part. The
            ' value reaches the backing object through _Id_SetImplementationValue.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).SetValue(Of System.Int32)(Me, PaymentDetail.DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property PaymentDate() As System.DateTime
        Get
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).GetValue(Of System.DateTime)(Me, PaymentDetail.DetailsClass.PropertySetProperties.PaymentDate)
        End Get
        Set(ByVal value As System.DateTime)
            ' The value is not written to the backing object unchanged.
            ' _PaymentDate_SetImplementationValue first passes it through ClearDateTimeKind, so
            ' the stored value's Kind is whatever that call leaves, not the caller's.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).SetValue(Of System.DateTime)(Me, PaymentDetail.DetailsClass.PropertySetProperties.PaymentDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property Amount() As System.Decimal
        Get
            ' Read through the same EntityDetails path as Id, using the Amount entry.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).GetValue(Of System.Decimal)(Me, PaymentDetail.DetailsClass.PropertySetProperties.Amount)
        End Get
        Set(ByVal value As System.Decimal)
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).SetValue(Of System.Decimal)(Me, PaymentDetail.DetailsClass.PropertySetProperties.Amount, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public ReadOnly Property Advance() As System.Decimal
        Get
            ' Has no setter. The framework obtains the value through the Advance entry's compute
            ' callback, _Advance_ComputeValue, which in turn calls Advance_Compute on this entity.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).GetValue(Of System.Decimal)(Me, PaymentDetail.DetailsClass.PropertySetProperties.Advance)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Property OrderHeader() As OrderHeader
        Get
            ' Returns the linked order through the reference entry. Its implementation getter
            ' converts the backing object's IEntityImplementation link into an OrderHeader entity.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).GetValue(Of OrderHeader)(Me, PaymentDetail.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
        Set(ByVal value As OrderHeader)
            ' Assigning Nothing is a valid input. Advance_Compute checks for it and then leaves
            ' Advance at its default.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).SetValue(Of OrderHeader)(Me, PaymentDetail.DetailsClass.PropertySetProperties.OrderHeader, value)
        End Set
    End Property

    ''' <summary>
    ''' Advance copies the linked order's PaidAmount, not this payment's Amount. For an order with
    ''' PaidAmount 500 and this payment's Amount 200, Advance is 500, and every payment on that
    ''' order shows the same figure. With no OrderHeader linked, Advance is 0.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced)> _
    Private Sub Advance_Compute(ByRef result As Decimal)
        ' Set result to the desired field value

        If Me.OrderHeader IsNot Nothing Then result = Me.OrderHeader.PaidAmount

    End Sub

#End Region

#Region "DetailsClass"

    ''' <summary>
    ''' Holds the per-instance state the framework needs for one PaymentDetail, with one Data field
    ''' per property. It also carries the shared entity entry, and exposes typed Commands, Methods
    ''' and Properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
      Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
      EditorBrowsable(EditorBrowsableState.Never)> _
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass, PaymentDetail.DetailsClass.IImplementation, PaymentDetail.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of PaymentDetail, PaymentDetail.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of PaymentDetail, PaymentDetail.DetailsClass))

        ''' <summary>
        ''' Built once in the shared constructor. It carries the create, created and
        ''' allow-save-with-errors callbacks that the framework uses for this entity type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private Shared ReadOnly __PaymentDetailEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).Entry

        ''' <summary>
        ''' The framework reaches this storage only through _Id_Stub, which hands it over together
        ''' with the owning DetailsClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Id As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _PaymentDate As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime).Data

        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Amount As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data

        ''' <summary>
        ''' Data for the computed Advance property. It is of the computed-property kind, unlike the
        ''' storage kind used by the three stored values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _Advance As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data

        ''' <summary>
        ''' Data for the reference-kind OrderHeader property. The navigation get, set and refresh
        ''' helpers all receive it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
        Private _OrderHeader As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader).Data

        ''' <summary>
        ''' Runs before any DetailsClass member is used, so the entity entry exists before any
        ''' instance calls Initialize.
        ''' </summary>
        Shared Sub New()

            __PaymentDetailEntry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of PaymentDetail, PaymentDetail.DetailsClass).Entry(AddressOf __PaymentDetail_CreateNew, AddressOf __PaymentDetail_Created, AddressOf __PaymentDetail_AllowSaveWithErrors)
            ' Reading a shared field of PropertySetProperties forces that class's shared fields to
            ' initialize. All five property entries therefore exist by the time DetailsClass is
            ' ready.
            Dim initializeEntry As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32).Entry = PaymentDetail.DetailsClass.PropertySetProperties.Id

        End Sub

        ''' <summary>
        ''' Factory handed to the entity entry. It creates an entity already bound to the given set,
        ''' through the constructor that also runs Initialize.
        ''' </summary>
        Private Shared Function __PaymentDetail_CreateNew(ByVal es As EntitySet(Of PaymentDetail)) As PaymentDetail

            Return New PaymentDetail(es)

        End Function
        ''' <summary>
        ''' Empty, so no defaults are applied after creation. PaymentDate, Amount and Id start at
        ''' their type defaults unless the caller sets them.
        ''' </summary>
        Private Shared Sub __PaymentDetail_Created(ByVal e As PaymentDetail)

        End Sub
        ''' <summary>
        ''' Reports False for every entity, so this type never allows saving while validation errors
        ''' are present.
        ''' </summary>
        Private Shared Function __PaymentDetail_AllowSaveWithErrors(ByVal e As PaymentDetail) As Boolean

            Return False

        End Function

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Shadows the base member only to return the type already named in the base's type
        ''' arguments, so callers need no cast.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of PaymentDetail, PaymentDetail.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of PaymentDetail, PaymentDetail.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Gives typed access to the per-property objects through PropertySet instead of the
        ''' general base set.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PaymentDetail.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the property objects. Each accessor looks up its item by the matching
        ''' shared entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         EditorBrowsable(EditorBrowsableState.Never)> _
        Public NotInheritable Class PropertySet

            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of PaymentDetail, PaymentDetail.DetailsClass)

            Public Sub New()

                MyBase.New()

            End Sub

            ' Properties
            Public ReadOnly Property Id() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32)
                Get
                    ' TryCast returns Nothing instead of throwing if the stored item is not
                    ' exactly this storage-property type.
                    Return TryCast(Me.GetItem(PaymentDetail.DetailsClass.PropertySetProperties.Id), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32))
                End Get
            End Property

            Public ReadOnly Property PaymentDate() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime)
                Get
                    Return TryCast(Me.GetItem(PaymentDetail.DetailsClass.PropertySetProperties.PaymentDate), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime))
                End Get
            End Property

            Public ReadOnly Property Amount() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal)
                Get
                    Return TryCast(Me.GetItem(PaymentDetail.DetailsClass.PropertySetProperties.Amount), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal))
                End Get
            End Property

            ''' <summary>
            ''' Unlike the other accessors, this one casts to the computed-property type, matching
            ''' how the Advance entry is declared.
            ''' </summary>
            Public ReadOnly Property Advance() As Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal)
                Get
                    Return TryCast(Me.GetItem(PaymentDetail.DetailsClass.PropertySetProperties.Advance), Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal))
                End Get
            End Property

            Public ReadOnly Property OrderHeader() As Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader)
                Get
                    Return TryCast(Me.GetItem(PaymentDetail.DetailsClass.PropertySetProperties.OrderHeader), Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Holds the shared callbacks for each property and the shared entries that bundle them.
        ''' The framework calls these callbacks instead of calling property code directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), _
         EditorBrowsable(EditorBrowsableState.Never)> _
        Friend Class PropertySetProperties

            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
            Public Sub New()

            End Sub

            ''' <summary>
            ''' Every stub follows this pattern: it invokes the framework's callback with the
            ''' details object and its matching Data field. The framework thereby reaches
            ''' per-instance storage without knowing the field names.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32).Data), ByVal d As PaymentDetail.DetailsClass, ByVal sf As Object)

                c(d, d._Id, sf)

            End Sub

            ''' <summary>
            ''' Always False, so Id is never marked read-only by computation.
            ''' </summary>
            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As PaymentDetail) As Boolean

                Return False

            End Function

            ''' <summary>
            ''' Empty, so Id carries no property-level validation rules here.
            ''' </summary>
            Private Shared Sub _Id_Validate(ByVal e As PaymentDetail, ByVal r As EntityValidationResultsBuilder)

            End Sub

            ''' <summary>
            ''' Reads straight from the backing object that implements IImplementation, with no
            ''' conversion for an Int32.
            ''' </summary>
            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As System.Int32

                Return d.ImplementationEntity.Id

            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As System.Int32)

                d.ImplementationEntity.Id = v

            End Sub

            Private Shared Sub _Id_OnValueChanged(ByVal e As PaymentDetail)

            End Sub

            Private Shared Sub _PaymentDate_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime).Data), ByVal d As PaymentDetail.DetailsClass, ByVal sf As Object)

                c(d, d._PaymentDate, sf)

            End Sub

            ''' <summary>
            ''' Always False, like the other read-only checks in this class, so PaymentDate stays
            ''' editable in every state.
            ''' </summary>
            Private Shared Function _PaymentDate_ComputeIsReadOnly(ByVal e As PaymentDetail) As Boolean

                Return False

            End Function

            Private Shared Sub _PaymentDate_Validate(ByVal e As PaymentDetail, ByVal r As EntityValidationResultsBuilder)

            End Sub

            Private Shared Function _PaymentDate_GetImplementationValue(ByVal d As DetailsClass) As System.DateTime

                Return d.ImplementationEntity.PaymentDate

            End Function

            Private Shared Sub _PaymentDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As System.DateTime)

                ' This is the only setter in this class that changes a stored value before writing
                ' it. Id and Amount are written unchanged.
                d.ImplementationEntity.PaymentDate = Microsoft.LightSwitch.Details.Framework.Base.BusinessDetails(Of PaymentDetail, PaymentDetail.DetailsClass).ClearDateTimeKind(v)

            End Sub

            Private Shared Sub _PaymentDate_OnValueChanged(ByVal e As PaymentDetail)

            End Sub

            Private Shared Sub _Amount_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data), ByVal d As PaymentDetail.DetailsClass, ByVal sf As Object)

                c(d, d._Amount, sf)

            End Sub

            Private Shared Function _Amount_ComputeIsReadOnly(ByVal e As PaymentDetail) As Boolean

                Return False

            End Function

            ''' <summary>
            ''' Empty, so zero or negative amounts pass at this level. No range is enforced for
            ''' Amount in this class.
            ''' </summary>
            Private Shared Sub _Amount_Validate(ByVal e As PaymentDetail, ByVal r As EntityValidationResultsBuilder)

            End Sub

            Private Shared Function _Amount_GetImplementationValue(ByVal d As DetailsClass) As System.Decimal

                Return d.ImplementationEntity.Amount

            End Function

            Private Shared Sub _Amount_SetImplementationValue(ByVal d As DetailsClass, ByVal v As System.Decimal)

                d.ImplementationEntity.Amount = v

            End Sub

            Private Shared Sub _Amount_OnValueChanged(ByVal e As PaymentDetail)

            End Sub

            Private Shared Sub _Advance_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data), ByVal d As PaymentDetail.DetailsClass, ByVal sf As Object)

                c(d, d._Advance, sf)

            End Sub

            ''' <summary>
            ''' Empty, so a computed Advance raises no validation result of its own.
            ''' </summary>
            Private Shared Sub _Advance_Validate(ByVal e As PaymentDetail, ByVal r As EntityValidationResultsBuilder)

            End Sub

            Private Shared Function _Advance_ComputeValue(ByVal e As PaymentDetail) As System.Decimal

                ' Starting from Nothing gives 0D. Advance_Compute assigns only when an order is
                ' linked, so an unlinked payment returns 0. A linked order whose PaidAmount is 750
                ' makes this return 750.
                Dim result As System.Decimal = Nothing
                ' Advance_Compute is private on PaymentDetail but is still reachable here, because
                ' this class is nested inside PaymentDetail.
                e.Advance_Compute(result)
                Return result

            End Function

            Private Shared Sub _OrderHeader_Stub(ByVal c As Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader).Data), ByVal d As PaymentDetail.DetailsClass, ByVal sf As Object)

                c(d, d._OrderHeader, sf)

            End Sub

            Private Shared Function _OrderHeader_ComputeIsReadOnly(ByVal e As PaymentDetail) As Boolean

                Return False

            End Function

            Private Shared Sub _OrderHeader_Validate(ByVal e As PaymentDetail, ByVal r As EntityValidationResultsBuilder)

            End Sub

            Private Shared Function _OrderHeader_GetImplementationValue(ByVal d As DetailsClass) As OrderHeader

                ' Inside this class, the first argument refers to the shared OrderHeader entry,
                ' not the type. The lambda reads the backing object's untyped link, and the helper
                ' resolves it to an OrderHeader entity through d._OrderHeader.
                Return d.GetImplementationValue(Of OrderHeader, OrderHeader.DetailsClass)(OrderHeader, d._OrderHeader, Function(i) i.OrderHeader)

            End Function

            Private Shared Sub _OrderHeader_SetImplementationValue(ByVal d As DetailsClass, ByVal v As OrderHeader)

                ' Mirrors the getter: the helper turns the OrderHeader entity into the backing
                ' link, and the lambda writes it onto the backing object's OrderHeader.
                d.SetImplementationValue(Of OrderHeader, OrderHeader.DetailsClass)(OrderHeader, d._OrderHeader, Sub(i, ev) i.OrderHeader = ev, v)

            End Sub

            Private Shared Sub _OrderHeader_Refresh(ByVal d As DetailsClass)

                ' Re-resolves the navigation value from the backing object's current link. Only
                ' the reference property has such a refresh callback.
                d.RefreshNavigationProperty(Of OrderHeader)(OrderHeader, d._OrderHeader, Function(i) i.OrderHeader)

            End Sub

            ''' <summary>
            ''' Empty, so changing the linked order runs no extra code here. Any update to Advance
            ''' depends on the framework.
            ''' </summary>
            Private Shared Sub _OrderHeader_OnValueChanged(ByVal e As PaymentDetail)

            End Sub

            ' Entry Declarations
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Id As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32).Entry("Id", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of PaymentDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Int32).Data)(AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_Stub), AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_ComputeIsReadOnly, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_Validate, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_GetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_SetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Id_OnValueChanged)

            ''' <summary>
            ''' Each storage entry takes its property name, stub, read-only check, validation,
            ''' implementation get and set, and change hook, in that order. Argument order must
            ''' match the Entry constructor.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly PaymentDate As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime).Entry("PaymentDate", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of PaymentDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.DateTime).Data)(AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_Stub), AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_ComputeIsReadOnly, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_Validate, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_GetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_SetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._PaymentDate_OnValueChanged)

            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Amount As New Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Entry("Amount", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of PaymentDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data)(AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_Stub), AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_ComputeIsReadOnly, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_Validate, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_GetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_SetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Amount_OnValueChanged)

            ''' <summary>
            ''' A computed entry takes only a stub, a validation callback and a compute callback. It
            ''' has no read-only check or setters, which matches the public Advance having only a
            ''' getter.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly Advance As New Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Entry("Advance", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of PaymentDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityComputedProperty(Of PaymentDetail, PaymentDetail.DetailsClass, System.Decimal).Data)(AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Advance_Stub), AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Advance_Validate, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._Advance_ComputeValue)

            ''' <summary>
            ''' The reference entry takes one more callback than the storage entries:
            ''' _OrderHeader_Refresh, placed before the change hook.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)> _
            Public Shared ReadOnly OrderHeader As New Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader).Entry("OrderHeader", New Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of PaymentDetail.DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityReferenceProperty(Of PaymentDetail, PaymentDetail.DetailsClass, OrderHeader).Data)(AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_Stub), AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_ComputeIsReadOnly, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_Validate, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_GetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_SetImplementationValue, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_Refresh, AddressOf PaymentDetail.DetailsClass.PropertySetProperties._OrderHeader_OnValueChanged)

        End Class

        ''' <summary>
        ''' Describes the backing object that ImplementationEntity exposes. Every value passes
        ''' through it when the framework reads or writes the entity.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            Property Id() As Int32
            Property PaymentDate() As DateTime
            Property Amount() As Decimal
            ''' <summary>
            ''' Typed as IEntityImplementation rather than OrderHeader. Conversion between the two
            ''' happens only in the navigation helpers used by the OrderHeader callbacks.
            ''' </summary>
            Property OrderHeader() As Microsoft.LightSwitch.Internal.IEntityImplementation
        End Interface

    End Class
#End Region
End Class
