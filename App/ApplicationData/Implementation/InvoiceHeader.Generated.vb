Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.InvoiceHeader.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.InvoiceHeader
    '
    ''' <summary>
    ''' Entity Framework entity for one invoice. PaidAmount is computed on the LightSwitch side and
    ''' has no column here; Adjustment is the only nullable amount.
    ''' </summary>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="InvoiceHeader"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([InvoiceHeader].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [InvoiceHeader]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy metadata, read through the MetadataType attribute on the class. Include makes WCF RIA
        ''' Services send the referenced entities along with each InvoiceHeader a query returns.
        ''' </summary>
        Friend Class Metadata
            ''' <summary>
            ''' The property name must match the entity's own Carrier navigation property for
            ''' Include to apply to it. InvoiceDetails and OrderHeaders have no entry here, so this
            ''' attribute does not send them along.
            ''' </summary>
            <Include()>
            Public Property [Carrier] As [Carrier]
        End Class

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this constructor. A new instance starts
        ''' detached, with Id 0, default dates and amounts, Nothing for Adjustment and
        ''' InvoiceHeader_Carrier, and no host until IEntityImplementation_Initialize runs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateInvoiceHeader(ByVal id As Integer, ByVal invoiceDate As Date, ByVal fromDate As Date, ByVal toDate As Date, ByVal invoiceTotal As [Decimal], ByVal advance As [Decimal], ByVal netRemaining As [Decimal]) As [InvoiceHeader]
            ' Only the non-nullable members are taken. Adjustment and InvoiceHeader_Carrier are
            ' nullable and stay Nothing until set.
            Dim o As [InvoiceHeader] = New [InvoiceHeader]()
            ' Each assignment runs the public setter, so the new object reports every member to
            ' its own change tracking. No host is stored yet, so nothing is forwarded. An id of 0
            ' equals the field default, so CreateInvoiceHeader(0, ...) raises no Id notifications
            ' at all.
            o.[Id] = id
            o.[InvoiceDate] = invoiceDate
            o.[FromDate] = fromDate
            o.[ToDate] = toDate
            o.[InvoiceTotal] = invoiceTotal
            o.[Advance] = advance
            o.[NetRemaining] = netRemaining
            ' The returned object belongs to no ObjectContext. It has to be added to one before it
            ' can be saved, and its Carrier link is set afterwards.
            Return o
        End Function


        '
        ' Scalar Properties
        '
        <EdmScalarProperty(EntityKeyProperty:=true, IsNullable:=false), DataMember()> _
        Public Property [Id] As Integer
            Get
                Return _Id
            End Get
            Set(ByVal value As Integer)
                ' Only an actual change of key is reported. Entity Framework rejects a key change
                ' on a tracked entity.
                If _Id <> value Then
                    ' Changing and Changed bracket the write, so the tracker sees the old value
                    ' before the new one. Changed then leads into the OnPropertyChanged override,
                    ' which passes "Id" to the host. Example: if Id is already 5, setting 5 skips
                    ' all three steps and nothing is reported; setting 6 reports "Id" once.
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [InvoiceDate] As Date
            Get
                Return _InvoiceDate
            End Get
            Set(ByVal value As Date)
                ' Unlike Id, this setter has no equality test, so assigning the same date still
                ' reports a change to the tracker and, through OnPropertyChanged, to the host.
                ' Every other scalar setter in this class follows the same pattern.
                ReportPropertyChanging("InvoiceDate")
                _InvoiceDate = value
                ReportPropertyChanged("InvoiceDate")
            End Set
        End Property
        Private _InvoiceDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [FromDate] As Date
            Get
                Return _FromDate
            End Get
            Set(ByVal value As Date)
                ' FromDate and ToDate are written independently. No order between them is checked
                ' here.
                ReportPropertyChanging("FromDate")
                _FromDate = value
                ReportPropertyChanged("FromDate")
            End Set
        End Property
        Private _FromDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [ToDate] As Date
            Get
                Return _ToDate
            End Get
            Set(ByVal value As Date)
                ReportPropertyChanging("ToDate")
                _ToDate = value
                ReportPropertyChanged("ToDate")
            End Set
        End Property
        Private _ToDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [InvoiceTotal] As [Decimal]
            Get
                Return _InvoiceTotal
            End Get
            Set(ByVal value As [Decimal])
                ' The amount is stored exactly as given. No rounding, sign or range check is
                ' applied, and no other amount in this class is recomputed from it.
                ReportPropertyChanging("InvoiceTotal")
                _InvoiceTotal = value
                ReportPropertyChanged("InvoiceTotal")
            End Set
        End Property
        Private _InvoiceTotal As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Advance] As [Decimal]
            Get
                Return _Advance
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("Advance")
                _Advance = value
                ReportPropertyChanged("Advance")
            End Set
        End Property
        Private _Advance As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Adjustment] As Nullable(Of [Decimal])
            Get
                Return _Adjustment
            End Get
            Set(ByVal value As Nullable(Of [Decimal]))
                ' Nothing is a legal value, matching IsNullable:=true. Reading it back gives a
                ' Nullable whose HasValue is False, not zero.
                ReportPropertyChanging("Adjustment")
                _Adjustment = value
                ReportPropertyChanged("Adjustment")
            End Set
        End Property
        Private _Adjustment As Nullable(Of [Decimal])

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [NetRemaining] As [Decimal]
            Get
                Return _NetRemaining
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("NetRemaining")
                _NetRemaining = value
                ReportPropertyChanged("NetRemaining")
            End Set
        End Property
        Private _NetRemaining As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [InvoiceHeader_Carrier] As Integer?
            Get
                Return _InvoiceHeader_Carrier
            End Get
            Set(ByVal value As Integer?)
                ' Example: setting 7 reports "InvoiceHeader_Carrier" through ReportPropertyChanged
                ' and then "Carrier" through OnInvoiceHeader_CarrierChanged, so the host hears two
                ' names for one assignment. Setting Nothing, or setting 7 again, takes the same
                ' path.
                ReportPropertyChanging("InvoiceHeader_Carrier")
                _InvoiceHeader_Carrier = value
                ReportPropertyChanged("InvoiceHeader_Carrier")
                ' After Changed, so the host reads the new key when told Carrier changed.
                OnInvoiceHeader_CarrierChanged()
            End Set
        End Property
        ''' <summary>
        ''' The Carrier navigation property does not read this field. It goes through the
        ''' RelationshipManager instead.
        ''' </summary>
        Private _InvoiceHeader_Carrier As Integer?

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "InvoiceHeader_Carrier", "Carrier"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Carrier] As [Carrier]
            Get
                ' The relationship name "ApplicationData.InvoiceHeader_Carrier" and the role
                ' "Carrier" must match the EdmRelationshipNavigationProperty attribute above, or
                ' the lookup fails at run time. Value is Nothing when no Carrier is linked or none
                ' has been loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.InvoiceHeader_Carrier", "Carrier").Value
            End Get
            Set(ByVal value As [Carrier])
                ' Assigning Nothing removes the link. Assigning a Carrier sets it on the same
                ' EntityReference that the getter reads.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.InvoiceHeader_Carrier", "Carrier").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Browsable(False) keeps this member out of designers and property grids.
        ''' DataMemberAttribute keeps it in DataContract serialization alongside the entity.
        ''' </summary>
        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property CarrierReference() As EntityReference(Of [Carrier])
            Get
                ' Returns the EntityReference itself, so callers can use Load, IsLoaded or
                ' EntityKey without going through Value.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.InvoiceHeader_Carrier", "Carrier")
            End Get
            Set(ByVal value As EntityReference(Of [Carrier]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized InvoiceHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [Carrier])("ApplicationData.InvoiceHeader_Carrier", "Carrier", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "InvoiceDetail_InvoiceHeader", "InvoiceDetail"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [InvoiceDetails] As EntityCollection(Of [InvoiceDetail])
            Get
                ' Returns the live EntityCollection for InvoiceDetail_InvoiceHeader, so adding or
                ' removing through it changes the links tracked for this invoice. When nothing is
                ' linked or loaded, an empty collection comes back rather than Nothing.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [InvoiceDetail])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceDetail")
            End Get
            Set(ByVal value As EntityCollection(Of [InvoiceDetail]))
                ' Nothing is ignored, so the collection cannot be detached by assigning Nothing. A
                ' non-null collection is attached through InitializeRelatedCollection.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [InvoiceDetail])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceDetail", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_InvoiceHeader", "OrderHeader"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [OrderHeaders] As EntityCollection(Of [OrderHeader])
            Get
                ' This is the many side of OrderHeader_InvoiceHeader. Each OrderHeader in it
                ' points back through its own InvoiceHeader navigation and its
                ' OrderHeader_InvoiceHeader key.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_InvoiceHeader", "OrderHeader")
            End Get
            Set(ByVal value As EntityCollection(Of [OrderHeader]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_InvoiceHeader", "OrderHeader", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Id() As Integer Implements IImplementation.Id
            Get
                ' The IImplementation members are Private, so they are reachable only through the
                ' interface. Each one forwards to the public property, so change reporting runs
                ' exactly as it does for a direct call.
                Return [Id]
            End Get
            Set(ByVal value As Integer)
                ' Routing through [Id] keeps the equality test, so interface callers follow the
                ' same key rule.
                [Id] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_InvoiceDate() As Date Implements IImplementation.InvoiceDate
            Get
                Return [InvoiceDate]
            End Get
            Set(ByVal value As Date)
                [InvoiceDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_FromDate() As Date Implements IImplementation.FromDate
            Get
                Return [FromDate]
            End Get
            Set(ByVal value As Date)
                [FromDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_ToDate() As Date Implements IImplementation.ToDate
            Get
                Return [ToDate]
            End Get
            Set(ByVal value As Date)
                [ToDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_InvoiceTotal() As [Decimal] Implements IImplementation.InvoiceTotal
            Get
                Return [InvoiceTotal]
            End Get
            Set(ByVal value As [Decimal])
                [InvoiceTotal] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Advance() As [Decimal] Implements IImplementation.Advance
            Get
                Return [Advance]
            End Get
            Set(ByVal value As [Decimal])
                [Advance] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Adjustment() As Nullable(Of [Decimal]) Implements IImplementation.Adjustment
            Get
                Return [Adjustment]
            End Get
            Set(ByVal value As Nullable(Of [Decimal]))
                ' Nothing passes straight through to Adjustment.
                [Adjustment] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_NetRemaining() As [Decimal] Implements IImplementation.NetRemaining
            Get
                Return [NetRemaining]
            End Get
            Set(ByVal value As [Decimal])
                [NetRemaining] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_InvoiceDetails() As IEnumerable Implements IImplementation.InvoiceDetails
            Get
                ' Exposed as a plain IEnumerable with no setter, so the interface offers no way to
                ' replace the collection.
                Return Me.[InvoiceDetails]
            End Get
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Carrier() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.Carrier
            Get
                ' The result is Carrier typed as IEntityImplementation, which compiles under
                ' Option Strict On only because Carrier implements that interface. It is Nothing
                ' when no Carrier is linked or loaded.
                Return Me.[Carrier]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[Carrier] = CType(value, [Carrier])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Carrier")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the InvoiceHeader_Carrier setter. It adds the navigation name, so
        ''' listeners bound to Carrier refresh even when only the key is written.
        ''' </summary>
        Private Sub OnInvoiceHeader_CarrierChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Carrier")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_OrderHeaders() As IEnumerable Implements IImplementation.OrderHeaders
            Get
                Return Me.[OrderHeaders]
            End Get
        End Property

        #Region "Host implementation"
        ''' <summary>
        ''' Stays Nothing until IEntityImplementation_Initialize stores a host. Every forwarding
        ''' call in this class checks for Nothing first, so changes made before then reach only
        ''' Entity Framework.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                ' Returns whatever Initialize last stored, or Nothing before that.
                Return Me.__host
            End Get
        End Property
        ''' <summary>
        ''' Replaces any earlier host without notice. Passing Nothing turns host forwarding off
        ''' again.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            Me.__host = host
        End Sub
        ''' <summary>
        ''' Every change reported by Entity Framework reaches the host, but only after Initialize
        ''' has stored one.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            ' The base call comes first, so PropertyChanged listeners on the entity run before the
            ' host hears the name.
            MyBase.OnPropertyChanged(propertyName)
            ' Names arrive as reported, so a key column such as "InvoiceHeader_Carrier" reaches
            ' the host under its own name, separately from "Carrier".
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
