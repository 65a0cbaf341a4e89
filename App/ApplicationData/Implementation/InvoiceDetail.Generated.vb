Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.InvoiceDetail.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.InvoiceDetail
    '
    ''' <summary>
    ''' Entity Framework entity for one invoice line. InvoiceHeader is required, so its foreign key
    ''' InvoiceDetail_InvoiceHeader is a plain Integer that defaults to 0.
    ''' </summary>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="InvoiceDetail"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([InvoiceDetail].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [InvoiceDetail]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy metadata, read through the MetadataType attribute on the class. Include makes WCF RIA
        ''' Services send the referenced entities along with each InvoiceDetail a query returns.
        ''' </summary>
        Friend Class Metadata
            <Include()>
            Public Property [InvoiceHeader] As [InvoiceHeader]
        End Class

        ''' <summary>
        ''' Entity Framework and CreateInvoiceDetail both build instances through this parameterless
        ''' constructor, and each field starts at its type default, for example Id = 0, PaidBy =
        ''' Nothing, ChequeDate = Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateInvoiceDetail(ByVal id As Integer, ByVal paidDate As Date, ByVal paidAmount As [Decimal], ByVal paidBy As String, ByVal invoiceDetail_InvoiceHeader As Integer) As [InvoiceDetail]
            ' Only the non-nullable members are taken, the InvoiceHeader key included. ChequeDate
            ' and ChequeDetails are nullable and stay Nothing until set.
            Dim o As [InvoiceDetail] = New [InvoiceDetail]()
            ' Each assignment goes through a property setter, so change reporting runs, but __host
            ' is still Nothing here and nothing reaches a host. Id = 0 matches the default 0, so
            ' the Id setter's inequality test skips its reports entirely.
            o.[Id] = id
            o.[PaidDate] = paidDate
            o.[PaidAmount] = paidAmount
            o.[PaidBy] = paidBy
            ' Only the key is stored. The InvoiceHeader navigation property reads the relationship
            ' manager, not this field, so this line sets no header object.
            o.[InvoiceDetail_InvoiceHeader] = invoiceDetail_InvoiceHeader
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
                    ' ReportPropertyChanging must come before the assignment so the change tracker
                    ' can capture the old value. ReportPropertyChanged after it ends in the
                    ' OnPropertyChanged override below, which forwards the name to the host.
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaidDate] As Date
            Get
                Return _PaidDate
            End Get
            Set(ByVal value As Date)
                ' Unlike Id, there is no equality test, so assigning the same date again still
                ' reports a change and still notifies the host.
                ReportPropertyChanging("PaidDate")
                _PaidDate = value
                ReportPropertyChanged("PaidDate")
            End Set
        End Property
        Private _PaidDate As Date

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaidAmount] As [Decimal]
            Get
                Return _PaidAmount
            End Get
            Set(ByVal value As [Decimal])
                ' The setter checks no range. Zero or negative amounts are stored as given, and
                ' only the model's IsNullable flag marks the column as required.
                ReportPropertyChanging("PaidAmount")
                _PaidAmount = value
                ReportPropertyChanged("PaidAmount")
            End Set
        End Property
        Private _PaidAmount As [Decimal]

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PaidBy] As String
            Get
                Return _PaidBy
            End Get
            Set(ByVal value As String)
                ' IsNullable:=false is model metadata only. This setter itself does not test the
                ' string.
                ReportPropertyChanging("PaidBy")
                _PaidBy = value
                ReportPropertyChanged("PaidBy")
            End Set
        End Property
        Private _PaidBy As String

        ''' <summary>
        ''' Nothing here means no cheque date. The nullable wrapper lets the column stay empty,
        ''' matching IsNullable:=true.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [ChequeDate] As Nullable(Of Date)
            Get
                Return _ChequeDate
            End Get
            Set(ByVal value As Nullable(Of Date))
                ' Setting Nothing reports a change like any other value, including when the field
                ' was already Nothing.
                ReportPropertyChanging("ChequeDate")
                _ChequeDate = value
                ReportPropertyChanged("ChequeDate")
            End Set
        End Property
        Private _ChequeDate As Nullable(Of Date)

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [ChequeDetails] As String
            Get
                Return _ChequeDetails
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ChequeDetails")
                _ChequeDetails = value
                ReportPropertyChanged("ChequeDetails")
            End Set
        End Property
        Private _ChequeDetails As String

        ''' <summary>
        ''' The key defaults to 0 until set. Because IsNullable is false, a detail cannot be saved
        ''' with no header key at the model level.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [InvoiceDetail_InvoiceHeader] As Integer
            Get
                Return _InvoiceDetail_InvoiceHeader
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("InvoiceDetail_InvoiceHeader")
                _InvoiceDetail_InvoiceHeader = value
                ReportPropertyChanged("InvoiceDetail_InvoiceHeader")
                ' After Changed, so the host reads the new key when told InvoiceHeader changed.
                OnInvoiceDetail_InvoiceHeaderChanged()
            End Set
        End Property
        Private _InvoiceDetail_InvoiceHeader As Integer

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "InvoiceDetail_InvoiceHeader", "InvoiceHeader"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [InvoiceHeader] As [InvoiceHeader]
            Get
                ' The relationship name and role must match the EdmRelationshipNavigationProperty
                ' attribute above for the lookup to resolve. Value is Nothing while no header is
                ' set or loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceHeader").Value
            End Get
            Set(ByVal value As [InvoiceHeader])
                ' Assigning Nothing removes the link. The relationship manager, not
                ' ReportPropertyChanged, handles this change, so OnPropertyChanged is not reached
                ' from here.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceHeader").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Browsable False hides the raw reference from designers, while DataMember still
        ''' serializes it with the entity.
        ''' </summary>
        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property InvoiceHeaderReference() As EntityReference(Of [InvoiceHeader])
            Get
                ' This is the same reference object the InvoiceHeader property reads through, so
                ' loading it fills InvoiceHeader.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [InvoiceHeader])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceHeader")
            End Get
            Set(ByVal value As EntityReference(Of [InvoiceHeader]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized InvoiceDetail is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [InvoiceHeader])("ApplicationData.InvoiceDetail_InvoiceHeader", "InvoiceHeader", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Id() As Integer Implements IImplementation.Id
            Get
                ' The interface members route through the public properties rather than the
                ' fields, so every write still passes through change reporting and reaches the
                ' host.
                Return [Id]
            End Get
            Set(ByVal value As Integer)
                ' For Id this also keeps the equality test, so writing the current key through the
                ' interface reports nothing.
                [Id] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_PaidDate() As Date Implements IImplementation.PaidDate
            Get
                Return [PaidDate]
            End Get
            Set(ByVal value As Date)
                [PaidDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_PaidAmount() As [Decimal] Implements IImplementation.PaidAmount
            Get
                Return [PaidAmount]
            End Get
            Set(ByVal value As [Decimal])
                [PaidAmount] = value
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
        Private Property IImplementation_ChequeDate() As Nullable(Of Date) Implements IImplementation.ChequeDate
            Get
                Return [ChequeDate]
            End Get
            Set(ByVal value As Nullable(Of Date))
                [ChequeDate] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_ChequeDetails() As String Implements IImplementation.ChequeDetails
            Get
                Return [ChequeDetails]
            End Get
            Set(ByVal value As String)
                [ChequeDetails] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_InvoiceHeader() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.InvoiceHeader
            Get
                ' The return widens implicitly under Option Strict On, which compiles only because
                ' InvoiceHeader is an IEntityImplementation.
                Return Me.[InvoiceHeader]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Nothing passes the cast and clears the link. Another implementation type throws
                ' InvalidCastException. The navigation setter raises nothing itself, hence the
                ' explicit host call.
                Me.[InvoiceHeader] = CType(value, [InvoiceHeader])
                ' This is the same notification OnInvoiceDetail_InvoiceHeaderChanged sends when
                ' only the key changes.
                If __host IsNot Nothing Then __host.RaisePropertyChanged("InvoiceHeader")
            End Set
        End Property

        ''' <summary>
        ''' This is called only from the foreign-key setter. The key's own name was already reported
        ''' through ReportPropertyChanged, so this adds the navigation name. For example, changing
        ''' the key from 3 to 5 makes the host hear "InvoiceDetail_InvoiceHeader" and then
        ''' "InvoiceHeader".
        ''' </summary>
        Private Sub OnInvoiceDetail_InvoiceHeaderChanged()
            ' Before Initialize, the key change is still tracked by Entity Framework but no host
            ' hears about the header.
            If __host IsNot Nothing Then __host.RaisePropertyChanged("InvoiceHeader")
        End Sub

        #Region "Host implementation"
        ''' <summary>
        ''' This stays Nothing until Initialize runs. Every host call in the class tests it first,
        ''' so a detached or newly created entity raises no host events.
        ''' </summary>
        Private __host As IEntityImplementationHost
        ''' <summary>
        ''' The host is read-only through the interface. Only Initialize can replace it.
        ''' </summary>
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            ' Initialize simply overwrites any earlier host, with no null test. Passing Nothing
            ' therefore stops all later host notifications.
            Me.__host = host
        End Sub
        ''' <summary>
        ''' Every change reported by Entity Framework reaches the host, but only after Initialize
        ''' has stored one.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            ' The base call runs first, so ordinary PropertyChanged subscribers see the change
            ' before the host is told.
            MyBase.OnPropertyChanged(propertyName)
            ' The propertyName is forwarded unchanged, so the host receives the same names the
            ' setters pass to ReportPropertyChanged, such as "PaidAmount".
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
