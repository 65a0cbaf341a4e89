Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.OrderHeader.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.OrderHeader
    '
    ''' <summary>
    ''' Entity Framework entity for one order. All six references are optional, so each foreign key
    ''' is an Integer? named after its association. PaidAmount is computed on the LightSwitch side and
    ''' has no column here.
    ''' </summary>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="OrderHeader"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([OrderHeader].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [OrderHeader]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy metadata, read through the MetadataType attribute on the class. Include makes WCF RIA
        ''' Services send the referenced entities along with each OrderHeader a query returns.
        ''' </summary>
        Friend Class Metadata
            ''' <summary>
            ''' Include is set on all six references, so every OrderHeader a query returns carries
            ''' its Source, Destination, TruckOwner, Carrier, Product and InvoiceHeader. Each
            ''' property name here has to match the entity's navigation property of the same name.
            ''' PaymentDetails has no entry, so this attribute does not send it along.
            ''' </summary>
            <Include()>
            Public Property [Source] As [Source]
            <Include()>
            Public Property [Destination] As [Destination]
            <Include()>
            Public Property [TruckOwner] As [TruckOwner]
            <Include()>
            Public Property [Carrier] As [Carrier]
            <Include()>
            Public Property [Product] As [Product]
            ''' <summary>
            ''' This brings the order's invoice along. InvoiceHeader's own buddy class includes only
            ''' Carrier, so that invoice's OrderHeaders collection is not sent back along this path.
            ''' </summary>
            <Include()>
            Public Property [InvoiceHeader] As [InvoiceHeader]
        End Class

        ''' <summary>
        ''' The debugger steps over this constructor. A new OrderHeader starts detached: Id 0,
        ''' strings Nothing, dates and numbers at their defaults, all six foreign keys Nothing, and
        ''' no host.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateOrderHeader(ByVal id As Integer, ByVal orderNumber As String, ByVal orderDate As Date, ByVal orderStatus As String, ByVal loadDate As Date, ByVal unloadDate As Date, ByVal quantity As Integer, ByVal totalCharge As [Decimal], ByVal commissionPercent As [Decimal], ByVal commissionAmount As [Decimal], ByVal tDSPercent As [Decimal], ByVal tDS As [Decimal], ByVal netAmount As [Decimal], ByVal paidBy As String) As [OrderHeader]
            ' Only the non-nullable members are taken. The six foreign keys (OrderHeader_Source,
            ' OrderHeader_Destination, OrderHeader_TruckOwner, OrderHeader_Carrier,
            ' OrderHeader_Product, OrderHeader_InvoiceHeader) are nullable and stay Nothing until set.
            Dim o As [OrderHeader] = New [OrderHeader]()
            ' Each assignment runs its public setter, so the new, detached object reports every
            ' field to its own tracking. With no host yet, nothing is forwarded. An id of 0 equals
            ' the default and is not reported.
            o.[Id] = id
            ' orderNumber, orderStatus and paidBy are stored as given. Nothing is accepted here
            ' even though the columns are marked IsNullable:=false.
            o.[OrderNumber] = orderNumber
            o.[OrderDate] = orderDate
            o.[OrderStatus] = orderStatus
            o.[LoadDate] = loadDate
            o.[UnloadDate] = unloadDate
            ' No relation between the percent and amount arguments is computed or checked. Each
            ' value is stored exactly as passed.
            o.[Quantity] = quantity
            o.[TotalCharge] = totalCharge
            o.[CommissionPercent] = commissionPercent
            o.[CommissionAmount] = commissionAmount
            o.[TDSPercent] = tDSPercent
            o.[TDS] = tDS
            o.[NetAmount] = netAmount
            o.[PaidBy] = paidBy
            ' The returned object is not attached to any ObjectContext. It has to be added to one
            ' before it can be saved, and its six references are set afterwards.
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
                    ' Setting the current key again skips the three steps below, so no
                    ' Changing/Changed pair reaches the tracker or the host. Example: with Id 12,
                    ' setting 12 is silent, while setting 13 reports "Id" once.
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        ''' <summary>
        ''' The key field, by which Entity Framework identifies the tracked OrderHeader.
        ''' </summary>
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [OrderNumber] As String
            Get
                Return _OrderNumber
            End Get
            Set(ByVal value As String)
                ' There is no equality test and no Nothing or length check. Assigning the same
                ' text still reports "OrderNumber", and Nothing is stored as is. Every non-key
                ' scalar setter in this class shares this pattern.
                ReportPropertyChanging("OrderNumber")
                _OrderNumber = value
                ReportPropertyChanged("OrderNumber")
            End Set
        End Property
        Private _OrderNumber As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [OrderDate] As Date
            Get
                Return _OrderDate
            End Get
            Set(ByVal value As Date)
                ' OrderDate, LoadDate and UnloadDate are written independently. No order among
                ' them is enforced here.
                ReportPropertyChanging("OrderDate")
                _OrderDate = value
                ReportPropertyChanged("OrderDate")
            End Set
        End Property
        Private _OrderDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [OrderStatus] As String
            Get
                Return _OrderStatus
            End Get
            Set(ByVal value As String)
                ' OrderStatus is free text at this level. The setter checks it against no set of
                ' allowed values.
                ReportPropertyChanging("OrderStatus")
                _OrderStatus = value
                ReportPropertyChanged("OrderStatus")
            End Set
        End Property
        Private _OrderStatus As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [LoadDate] As Date
            Get
                Return _LoadDate
            End Get
            Set(ByVal value As Date)
                ReportPropertyChanging("LoadDate")
                _LoadDate = value
                ReportPropertyChanged("LoadDate")
            End Set
        End Property
        Private _LoadDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [UnloadDate] As Date
            Get
                Return _UnloadDate
            End Get
            Set(ByVal value As Date)
                ReportPropertyChanging("UnloadDate")
                _UnloadDate = value
                ReportPropertyChanged("UnloadDate")
            End Set
        End Property
        Private _UnloadDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Quantity] As Integer
            Get
                Return _Quantity
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, including zero or a negative number.
                ReportPropertyChanging("Quantity")
                _Quantity = value
                ReportPropertyChanged("Quantity")
            End Set
        End Property
        Private _Quantity As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [TotalCharge] As [Decimal]
            Get
                Return _TotalCharge
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("TotalCharge")
                _TotalCharge = value
                ReportPropertyChanged("TotalCharge")
            End Set
        End Property
        Private _TotalCharge As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [CommissionPercent] As [Decimal]
            Get
                Return _CommissionPercent
            End Get
            Set(ByVal value As [Decimal])
                ' Setting this leaves CommissionAmount untouched, because each of the two is
                ' written only through its own setter.
                ReportPropertyChanging("CommissionPercent")
                _CommissionPercent = value
                ReportPropertyChanged("CommissionPercent")
            End Set
        End Property
        Private _CommissionPercent As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [CommissionAmount] As [Decimal]
            Get
                Return _CommissionAmount
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("CommissionAmount")
                _CommissionAmount = value
                ReportPropertyChanged("CommissionAmount")
            End Set
        End Property
        Private _CommissionAmount As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [TDSPercent] As [Decimal]
            Get
                Return _TDSPercent
            End Get
            Set(ByVal value As [Decimal])
                ' Changing TDSPercent leaves TDS as it was. No setter in this class computes one
                ' amount from another.
                ReportPropertyChanging("TDSPercent")
                _TDSPercent = value
                ReportPropertyChanged("TDSPercent")
            End Set
        End Property
        Private _TDSPercent As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [TDS] As [Decimal]
            Get
                Return _TDS
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("TDS")
                _TDS = value
                ReportPropertyChanged("TDS")
            End Set
        End Property
        Private _TDS As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [NetAmount] As [Decimal]
            Get
                Return _NetAmount
            End Get
            Set(ByVal value As [Decimal])
                ' Stored as passed, with no rounding or range check.
                ReportPropertyChanging("NetAmount")
                _NetAmount = value
                ReportPropertyChanged("NetAmount")
            End Set
        End Property
        Private _NetAmount As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaidBy] As String
            Get
                Return _PaidBy
            End Get
            Set(ByVal value As String)
                ' Stored as given, like the other two string columns. Nothing and the empty string
                ' are both accepted.
                ReportPropertyChanging("PaidBy")
                _PaidBy = value
                ReportPropertyChanged("PaidBy")
            End Set
        End Property
        Private _PaidBy As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_Source] As Integer?
            Get
                Return _OrderHeader_Source
            End Get
            Set(ByVal value As Integer?)
                ' Example: setting 3 reports "OrderHeader_Source" through ReportPropertyChanged
                ' and OnPropertyChanged, then "Source" through OnOrderHeader_SourceChanged.
                ' Setting 3 again raises both names again, because there is no equality test.
                ReportPropertyChanging("OrderHeader_Source")
                _OrderHeader_Source = value
                ReportPropertyChanged("OrderHeader_Source")
                ' After Changed, so the host reads the new key when told Source changed.
                OnOrderHeader_SourceChanged()
            End Set
        End Property
        ''' <summary>
        ''' The Source navigation property does not read this field. It goes through the
        ''' RelationshipManager instead.
        ''' </summary>
        Private _OrderHeader_Source As Integer?

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_Destination] As Integer?
            Get
                Return _OrderHeader_Destination
            End Get
            Set(ByVal value As Integer?)
                ' Same two-name sequence as the Source key: "OrderHeader_Destination" first, then
                ' "Destination".
                ReportPropertyChanging("OrderHeader_Destination")
                _OrderHeader_Destination = value
                ReportPropertyChanged("OrderHeader_Destination")
                ' After Changed, so the host reads the new key when told Destination changed.
                OnOrderHeader_DestinationChanged()
            End Set
        End Property
        Private _OrderHeader_Destination As Integer?

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_TruckOwner] As Integer?
            Get
                Return _OrderHeader_TruckOwner
            End Get
            Set(ByVal value As Integer?)
                ' Nothing clears the key and still raises both "OrderHeader_TruckOwner" and
                ' "TruckOwner".
                ReportPropertyChanging("OrderHeader_TruckOwner")
                _OrderHeader_TruckOwner = value
                ReportPropertyChanged("OrderHeader_TruckOwner")
                ' After Changed, so the host reads the new key when told TruckOwner changed.
                OnOrderHeader_TruckOwnerChanged()
            End Set
        End Property
        Private _OrderHeader_TruckOwner As Integer?

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_Carrier] As Integer?
            Get
                Return _OrderHeader_Carrier
            End Get
            Set(ByVal value As Integer?)
                ' Unrelated to InvoiceHeader_Carrier on the invoice. This key belongs to the
                ' separate OrderHeader_Carrier association.
                ReportPropertyChanging("OrderHeader_Carrier")
                _OrderHeader_Carrier = value
                ReportPropertyChanged("OrderHeader_Carrier")
                ' After Changed, so the host reads the new key when told Carrier changed.
                OnOrderHeader_CarrierChanged()
            End Set
        End Property
        Private _OrderHeader_Carrier As Integer?

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_Product] As Integer?
            Get
                Return _OrderHeader_Product
            End Get
            Set(ByVal value As Integer?)
                ' As with the other five keys, the value is not checked against existing Product
                ' rows here.
                ReportPropertyChanging("OrderHeader_Product")
                _OrderHeader_Product = value
                ReportPropertyChanged("OrderHeader_Product")
                ' After Changed, so the host reads the new key when told Product changed.
                OnOrderHeader_ProductChanged()
            End Set
        End Property
        Private _OrderHeader_Product As Integer?

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [OrderHeader_InvoiceHeader] As Integer?
            Get
                Return _OrderHeader_InvoiceHeader
            End Get
            Set(ByVal value As Integer?)
                ' This key and the InvoiceHeader navigation describe the same
                ' OrderHeader_InvoiceHeader association that InvoiceHeader.OrderHeaders lists from
                ' the other end.
                ReportPropertyChanging("OrderHeader_InvoiceHeader")
                _OrderHeader_InvoiceHeader = value
                ReportPropertyChanged("OrderHeader_InvoiceHeader")
                ' After Changed, so the host reads the new key when told InvoiceHeader changed.
                OnOrderHeader_InvoiceHeaderChanged()
            End Set
        End Property
        Private _OrderHeader_InvoiceHeader As Integer?

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Source", "Source"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Source] As [Source]
            Get
                ' The relationship name "ApplicationData.OrderHeader_Source" and the role "Source"
                ' must match the EdmRelationshipNavigationProperty attribute above, or the lookup
                ' fails at run time. Value is Nothing when nothing is linked or loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Source])("ApplicationData.OrderHeader_Source", "Source").Value
            End Get
            Set(ByVal value As [Source])
                ' Assigning Nothing removes the Source link. Assigning a Source sets it on the
                ' same EntityReference that the getter reads.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Source])("ApplicationData.OrderHeader_Source", "Source").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Browsable(False) hides this member from designers and property grids.
        ''' DataMemberAttribute keeps it in DataContract serialization with the entity.
        ''' </summary>
        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property SourceReference() As EntityReference(Of [Source])
            Get
                ' Returns the EntityReference itself, so callers can use Load, IsLoaded or
                ' EntityKey without going through Value.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Source])("ApplicationData.OrderHeader_Source", "Source")
            End Get
            Set(ByVal value As EntityReference(Of [Source]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [Source])("ApplicationData.OrderHeader_Source", "Source", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Destination", "Destination"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Destination] As [Destination]
            Get
                ' The string "ApplicationData.OrderHeader_Destination" and the role "Destination"
                ' are repeated in all four accessors of this pair and must stay identical to the
                ' attribute.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Destination])("ApplicationData.OrderHeader_Destination", "Destination").Value
            End Get
            Set(ByVal value As [Destination])
                ' Nothing unlinks the destination. A Destination instance links it.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Destination])("ApplicationData.OrderHeader_Destination", "Destination").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property DestinationReference() As EntityReference(Of [Destination])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Destination])("ApplicationData.OrderHeader_Destination", "Destination")
            End Get
            Set(ByVal value As EntityReference(Of [Destination]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [Destination])("ApplicationData.OrderHeader_Destination", "Destination", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_TruckOwner", "TruckOwner"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [TruckOwner] As [TruckOwner]
            Get
                ' Returns Nothing when no TruckOwner is linked or none has been loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.OrderHeader_TruckOwner", "TruckOwner").Value
            End Get
            Set(ByVal value As [TruckOwner])
                ' Assigning Nothing removes the TruckOwner link. Assigning a TruckOwner sets it on
                ' the same EntityReference.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.OrderHeader_TruckOwner", "TruckOwner").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property TruckOwnerReference() As EntityReference(Of [TruckOwner])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.OrderHeader_TruckOwner", "TruckOwner")
            End Get
            Set(ByVal value As EntityReference(Of [TruckOwner]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [TruckOwner])("ApplicationData.OrderHeader_TruckOwner", "TruckOwner", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Carrier", "Carrier"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Carrier] As [Carrier]
            Get
                ' This reads the order's own OrderHeader_Carrier association, which is distinct
                ' from the Carrier of the invoice the order may belong to.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.OrderHeader_Carrier", "Carrier").Value
            End Get
            Set(ByVal value As [Carrier])
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.OrderHeader_Carrier", "Carrier").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property CarrierReference() As EntityReference(Of [Carrier])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Carrier])("ApplicationData.OrderHeader_Carrier", "Carrier")
            End Get
            Set(ByVal value As EntityReference(Of [Carrier]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [Carrier])("ApplicationData.OrderHeader_Carrier", "Carrier", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Product", "Product"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Product] As [Product]
            Get
                ' Returns Nothing when no Product is linked or none has been loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Product])("ApplicationData.OrderHeader_Product", "Product").Value
            End Get
            Set(ByVal value As [Product])
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Product])("ApplicationData.OrderHeader_Product", "Product").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property ProductReference() As EntityReference(Of [Product])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [Product])("ApplicationData.OrderHeader_Product", "Product")
            End Get
            Set(ByVal value As EntityReference(Of [Product]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [Product])("ApplicationData.OrderHeader_Product", "Product", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_InvoiceHeader", "InvoiceHeader"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [InvoiceHeader] As [InvoiceHeader]
            Get
                ' Reads the invoice this order belongs to, through the same association that
                ' InvoiceHeader.OrderHeaders uses from the other end. It is Nothing if the order
                ' has no invoice or the invoice is not loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.OrderHeader_InvoiceHeader", "InvoiceHeader").Value
            End Get
            Set(ByVal value As [InvoiceHeader])
                ' Assigning an InvoiceHeader links this order to it. Assigning Nothing unlinks it.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.OrderHeader_InvoiceHeader", "InvoiceHeader").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property InvoiceHeaderReference() As EntityReference(Of [InvoiceHeader])
            Get
                ' Callers can check IsLoaded or call Load on this reference before reading
                ' InvoiceHeader.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.OrderHeader_InvoiceHeader", "InvoiceHeader")
            End Get
            Set(ByVal value As EntityReference(Of [InvoiceHeader]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized OrderHeader is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [InvoiceHeader])("ApplicationData.OrderHeader_InvoiceHeader", "InvoiceHeader", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' The only collection on OrderHeader. The relationship name and role in the accessors must
        ''' match this attribute.
        ''' </summary>
        <EdmRelationshipNavigationProperty("ApplicationData", "PaymentDetail_OrderHeader", "PaymentDetail"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [PaymentDetails] As EntityCollection(Of [PaymentDetail])
            Get
                ' Returns the live EntityCollection for PaymentDetail_OrderHeader, so adding or
                ' removing through it changes the tracked links. When nothing is linked or loaded,
                ' an empty collection comes back rather than Nothing.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [PaymentDetail])("ApplicationData.PaymentDetail_OrderHeader", "PaymentDetail")
            End Get
            Set(ByVal value As EntityCollection(Of [PaymentDetail]))
                ' Nothing is ignored, so the collection cannot be detached by assigning Nothing. A
                ' non-null collection is attached through InitializeRelatedCollection.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [PaymentDetail])("ApplicationData.PaymentDetail_OrderHeader", "PaymentDetail", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Id() As Integer Implements IImplementation.Id
            Get
                ' The IImplementation members are Private, so they are reachable only through the
                ' interface. Each one forwards to the public property, so change reporting is the
                ' same as for a direct call.
                Return [Id]
            End Get
            Set(ByVal value As Integer)
                ' Routing through [Id] keeps the equality test for interface callers too.
                [Id] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_OrderNumber() As String Implements IImplementation.OrderNumber
            Get
                Return [OrderNumber]
            End Get
            Set(ByVal value As String)
                ' Goes through the public setter, so "OrderNumber" is reported even when the text
                ' is unchanged.
                [OrderNumber] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_OrderDate() As Date Implements IImplementation.OrderDate
            Get
                Return [OrderDate]
            End Get
            Set(ByVal value As Date)
                [OrderDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_OrderStatus() As String Implements IImplementation.OrderStatus
            Get
                Return [OrderStatus]
            End Get
            Set(ByVal value As String)
                [OrderStatus] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_LoadDate() As Date Implements IImplementation.LoadDate
            Get
                Return [LoadDate]
            End Get
            Set(ByVal value As Date)
                [LoadDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_UnloadDate() As Date Implements IImplementation.UnloadDate
            Get
                Return [UnloadDate]
            End Get
            Set(ByVal value As Date)
                [UnloadDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Quantity() As Integer Implements IImplementation.Quantity
            Get
                Return [Quantity]
            End Get
            Set(ByVal value As Integer)
                ' Forwarded unchanged. No range check is added on the interface path.
                [Quantity] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_TotalCharge() As [Decimal] Implements IImplementation.TotalCharge
            Get
                Return [TotalCharge]
            End Get
            Set(ByVal value As [Decimal])
                [TotalCharge] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_CommissionPercent() As [Decimal] Implements IImplementation.CommissionPercent
            Get
                Return [CommissionPercent]
            End Get
            Set(ByVal value As [Decimal])
                [CommissionPercent] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_CommissionAmount() As [Decimal] Implements IImplementation.CommissionAmount
            Get
                Return [CommissionAmount]
            End Get
            Set(ByVal value As [Decimal])
                [CommissionAmount] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_TDSPercent() As [Decimal] Implements IImplementation.TDSPercent
            Get
                Return [TDSPercent]
            End Get
            Set(ByVal value As [Decimal])
                [TDSPercent] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_TDS() As [Decimal] Implements IImplementation.TDS
            Get
                Return [TDS]
            End Get
            Set(ByVal value As [Decimal])
                ' Forwarded unchanged. TDSPercent is not consulted.
                [TDS] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_NetAmount() As [Decimal] Implements IImplementation.NetAmount
            Get
                Return [NetAmount]
            End Get
            Set(ByVal value As [Decimal])
                [NetAmount] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_PaidBy() As String Implements IImplementation.PaidBy
            Get
                Return [PaidBy]
            End Get
            Set(ByVal value As String)
                [PaidBy] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Source() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.Source
            Get
                ' The result is Source typed as IEntityImplementation, which compiles under Option
                ' Strict On only because Source implements that interface. It is Nothing when no
                ' Source is linked or loaded.
                Return Me.[Source]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[Source] = CType(value, [Source])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Source")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the OrderHeader_Source setter. It adds the navigation name, so
        ''' listeners bound to Source refresh when only the key is written.
        ''' </summary>
        Private Sub OnOrderHeader_SourceChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Source")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Destination() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.Destination
            Get
                Return Me.[Destination]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[Destination] = CType(value, [Destination])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Destination")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the OrderHeader_Destination setter. It does nothing until a host is
        ''' stored.
        ''' </summary>
        Private Sub OnOrderHeader_DestinationChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Destination")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_TruckOwner() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.TruckOwner
            Get
                Return Me.[TruckOwner]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[TruckOwner] = CType(value, [TruckOwner])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("TruckOwner")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the OrderHeader_TruckOwner setter. It raises the navigation name, not
        ''' the key name.
        ''' </summary>
        Private Sub OnOrderHeader_TruckOwnerChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("TruckOwner")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Carrier() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.Carrier
            Get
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
        ''' Called only from the OrderHeader_Carrier setter. It mirrors
        ''' OnInvoiceHeader_CarrierChanged on InvoiceHeader.
        ''' </summary>
        Private Sub OnOrderHeader_CarrierChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Carrier")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Product() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.Product
            Get
                Return Me.[Product]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[Product] = CType(value, [Product])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("Product")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the OrderHeader_Product setter. It does nothing without a host.
        ''' </summary>
        Private Sub OnOrderHeader_ProductChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("Product")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_InvoiceHeader() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.InvoiceHeader
            Get
                ' Returns the linked InvoiceHeader typed as IEntityImplementation, or Nothing.
                Return Me.[InvoiceHeader]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[InvoiceHeader] = CType(value, [InvoiceHeader])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("InvoiceHeader")
            End Set
        End Property

        ''' <summary>
        ''' Called only from the OrderHeader_InvoiceHeader setter. It raises "InvoiceHeader" so that
        ''' bindings to the order's invoice refresh.
        ''' </summary>
        Private Sub OnOrderHeader_InvoiceHeaderChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("InvoiceHeader")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_PaymentDetails() As IEnumerable Implements IImplementation.PaymentDetails
            Get
                ' Exposed as a plain IEnumerable with no setter, so the interface offers no way to
                ' replace the collection.
                Return Me.[PaymentDetails]
            End Get
        End Property

        #Region "Host implementation"
        ''' <summary>
        ''' Stays Nothing until IEntityImplementation_Initialize stores a host. Every forwarding
        ''' call in this class checks for Nothing first, so earlier changes reach only Entity
        ''' Framework.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                ' Returns whatever Initialize last stored, or Nothing before that.
                Return Me.__host
            End Get
        End Property
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            ' Replaces any earlier host without notice. Passing Nothing turns host forwarding off.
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
            ' Key columns reach the host under their own names, for example "OrderHeader_Product",
            ' separately from the navigation name raised by the matching On...Changed method.
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
