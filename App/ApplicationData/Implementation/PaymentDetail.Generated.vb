' Defines the PaymentDetail entity for the ApplicationData model: a payment with a date, an amount
' and the key of the OrderHeader it belongs to. Values live in private fields behind properties
' that report each change to the Entity Framework change tracker. The OrderHeader navigation
' property is read and written through the relationship manager. The IImplementation members
' expose the same data to the host, and after Initialize has stored the host, OnPropertyChanged
' forwards every change notification to it. Until then nothing is forwarded.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.PaymentDetail.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.PaymentDetail
    '
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="PaymentDetail"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([PaymentDetail].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [PaymentDetail]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy class read through the MetadataType attribute on PaymentDetail. Include marks the
        ''' OrderHeader association so it travels with a PaymentDetail when entities are sent out
        ''' through a domain service.
        ''' </summary>
        Friend Class Metadata
            <Include()>
            Public Property [OrderHeader] As [OrderHeader]
        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreatePaymentDetail(ByVal id As Integer, ByVal paymentDate As Date, ByVal amount As [Decimal], ByVal paymentDetail_OrderHeader As Integer) As [PaymentDetail]
            ' Each assignment goes through the public setters, so the change notifications fire
            ' even on a fresh object. The host is not initialized yet, so none of them is
            ' forwarded. For example, id = 0 matches the field's default of 0, so the guarded Id
            ' setter skips it and reports nothing.
            Dim o As [PaymentDetail] = New [PaymentDetail]()
            o.[Id] = id
            o.[PaymentDate] = paymentDate
            o.[Amount] = amount
            o.[PaymentDetail_OrderHeader] = paymentDetail_OrderHeader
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
                ' The equality check keeps the entity key from being reported as changed when it
                ' is set to its current value. For example, setting Id to 5 twice raises Changing
                ' and Changed only the first time.
                If _Id <> value Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaymentDate] As Date
            Get
                Return _PaymentDate
            End Get
            Set(ByVal value As Date)
                ' Unlike Id, this setter reports a change even when the new date equals the stored
                ' one.
                ReportPropertyChanging("PaymentDate")
                _PaymentDate = value
                ReportPropertyChanged("PaymentDate")
            End Set
        End Property
        Private _PaymentDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Amount] As [Decimal]
            Get
                Return _Amount
            End Get
            Set(ByVal value As [Decimal])
                ReportPropertyChanging("Amount")
                _Amount = value
                ReportPropertyChanged("Amount")
            End Set
        End Property
        Private _Amount As [Decimal]

        ''' <summary>
        ''' Holds the integer key of the owning OrderHeader. It is declared in the model as the key
        ''' column of the PaymentDetail_OrderHeader relationship, alongside the OrderHeader
        ''' navigation property below.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaymentDetail_OrderHeader] As Integer
            Get
                Return _PaymentDetail_OrderHeader
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("PaymentDetail_OrderHeader")
                _PaymentDetail_OrderHeader = value
                ReportPropertyChanged("PaymentDetail_OrderHeader")
                ' Runs after the scalar change has been reported, so the host hears
                ' "PaymentDetail_OrderHeader" first and then "OrderHeader". Bindings on the
                ' related entity then refresh when only the key changes.
                OnPaymentDetail_OrderHeaderChanged()
            End Set
        End Property
        Private _PaymentDetail_OrderHeader As Integer

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "PaymentDetail_OrderHeader", "OrderHeader"), DataMember(), XmlIgnore(), SoapIgnore()> _
        Public Property [OrderHeader] As [OrderHeader]
            Get
                ' The relationship name and role here must match the
                ' EdmRelationshipNavigationProperty attribute above. Value is Nothing when no
                ' OrderHeader is loaded or attached.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [OrderHeader])("ApplicationData.PaymentDetail_OrderHeader", "OrderHeader").Value
            End Get
            Set(ByVal value As [OrderHeader])
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [OrderHeader])("ApplicationData.PaymentDetail_OrderHeader", "OrderHeader").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property OrderHeaderReference() As EntityReference(Of [OrderHeader])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [OrderHeader])("ApplicationData.PaymentDetail_OrderHeader", "OrderHeader")
            End Get
            Set(ByVal value As EntityReference(Of [OrderHeader]))
                ' A Nothing value leaves the existing reference untouched rather than clearing it.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [OrderHeader])("ApplicationData.PaymentDetail_OrderHeader", "OrderHeader", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Id() As Integer Implements IImplementation.Id
            Get
                Return [Id]
            End Get
            Set(ByVal value As Integer)
                [Id] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_PaymentDate() As Date Implements IImplementation.PaymentDate
            Get
                Return [PaymentDate]
            End Get
            Set(ByVal value As Date)
                [PaymentDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Amount() As [Decimal] Implements IImplementation.Amount
            Get
                Return [Amount]
            End Get
            Set(ByVal value As [Decimal])
                [Amount] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_OrderHeader() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.OrderHeader
            Get
                Return Me.[OrderHeader]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' CType with Option Strict throws InvalidCastException if the host passes an
                ' entity that is not an OrderHeader. Nothing passes through and clears the
                ' reference.
                Me.[OrderHeader] = CType(value, [OrderHeader])
                ' Assigning the navigation property goes through the relationship manager, not
                ' through a scalar setter, so the host is told about "OrderHeader" here directly.
                If __host IsNot Nothing Then __host.RaisePropertyChanged("OrderHeader")
            End Set
        End Property

        Private Sub OnPaymentDetail_OrderHeaderChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("OrderHeader")
        End Sub

        #Region "Host implementation"
        ''' <summary>
        ''' Stays Nothing until IEntityImplementation_Initialize runs. Every forwarding call checks
        ''' it first.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            Me.__host = host
        End Sub
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            ' The base call comes first so ordinary PropertyChanged subscribers see the change
            ' before the host does. ReportPropertyChanged in the setters leads here, which is how
            ' scalar changes reach the host.
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
