' Maps one carrier row to an Entity Framework object and exposes it to the LightSwitch runtime
' through IImplementation. Each scalar setter brackets its field write with ReportPropertyChanging
' and ReportPropertyChanged, which reaches the overridden OnPropertyChanged and from there the
' host. The owner link can be written two ways, through the nullable key Carrier_TruckOwner or
' through the TruckOwner navigation property backed by the RelationshipManager. Host notifications
' only start once Initialize has stored the host; until then __host is Nothing and each
' notification to it is skipped.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.Carrier.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.Carrier
    '
    ''' <summary>
    ''' Entity Framework entity for one carrier (truck). TruckOwner is optional, so its foreign key
    ''' Carrier_TruckOwner is an Integer? that stays Nothing until an owner is linked.
    ''' </summary>
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="Carrier"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([Carrier].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [Carrier]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy metadata, read through the MetadataType attribute on the class. Include makes WCF RIA
        ''' Services send the referenced entities along with each Carrier a query returns.
        ''' </summary>
        Friend Class Metadata
            <Include()>
            Public Property [TruckOwner] As [TruckOwner]
        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateCarrier(ByVal id As Integer, ByVal registrationNumber As String, ByVal registeredRTO As String) As [Carrier]
            ' Only the non-nullable members are taken. Carrier_TruckOwner is nullable and stays
            ' Nothing until an owner is linked.
            Dim o As [Carrier] = New [Carrier]()
            ' A new Carrier already has _Id 0, so CreateCarrier(0, ...) raises no Id change events
            ' because of the equality guard in the Id setter.
            o.[Id] = id
            o.[RegistrationNumber] = registrationNumber
            o.[RegisteredRTO] = registeredRTO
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
                ' Only Id has this guard. Setting 5 over 5 raises nothing, while the string and
                ' key setters below report even when the value is unchanged.
                If _Id <> value Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        ''' <summary>
        ''' IsNullable:=false is declared to the data model only. The setter itself accepts Nothing
        ''' and passes it on.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [RegistrationNumber] As String
            Get
                Return _RegistrationNumber
            End Get
            Set(ByVal value As String)
                ' With no equality check, assigning the same registration number again still
                ' raises both notifications and reaches the host.
                ReportPropertyChanging("RegistrationNumber")
                _RegistrationNumber = value
                ReportPropertyChanged("RegistrationNumber")
            End Set
        End Property
        Private _RegistrationNumber As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [RegisteredRTO] As String
            Get
                Return _RegisteredRTO
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("RegisteredRTO")
                _RegisteredRTO = value
                ReportPropertyChanged("RegisteredRTO")
            End Set
        End Property
        Private _RegisteredRTO As String

        ''' <summary>
        ''' This is the only nullable scalar. Nothing here means the carrier has no owner key.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Carrier_TruckOwner] As Integer?
            Get
                Return _Carrier_TruckOwner
            End Get
            Set(ByVal value As Integer?)
                ReportPropertyChanging("Carrier_TruckOwner")
                _Carrier_TruckOwner = value
                ReportPropertyChanged("Carrier_TruckOwner")
                ' After Changed, so the host reads the new key when told TruckOwner changed.
                OnCarrier_TruckOwnerChanged()
            End Set
        End Property
        Private _Carrier_TruckOwner As Integer?

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "Carrier_TruckOwner", "TruckOwner"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [TruckOwner] As [TruckOwner]
            Get
                ' The reference is looked up on each call by relationship name and role. Value is
                ' Nothing when no owner is linked or the owner has not been loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.Carrier_TruckOwner", "TruckOwner").Value
            End Get
            Set(ByVal value As [TruckOwner])
                ' Assigning Nothing removes the link to the current owner.
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.Carrier_TruckOwner", "TruckOwner").Value = value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from designers but serialized, so the reference itself travels with a serialized
        ''' Carrier and can be reattached by the setter below.
        ''' </summary>
        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property TruckOwnerReference() As EntityReference(Of [TruckOwner])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [TruckOwner])("ApplicationData.Carrier_TruckOwner", "TruckOwner")
            End Get
            Set(ByVal value As EntityReference(Of [TruckOwner]))
                ' Nothing is ignored. A non-null reference is attached by InitializeRelatedReference,
                ' as when a deserialized Carrier is rebuilt.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [TruckOwner])("ApplicationData.Carrier_TruckOwner", "TruckOwner", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Id() As Integer Implements IImplementation.Id
            Get
                ' The IImplementation members are private and forward to the public properties, so
                ' interface writes take the same notification path as direct ones.
                Return [Id]
            End Get
            Set(ByVal value As Integer)
                [Id] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_RegistrationNumber() As String Implements IImplementation.RegistrationNumber
            Get
                Return [RegistrationNumber]
            End Get
            Set(ByVal value As String)
                [RegistrationNumber] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_RegisteredRTO() As String Implements IImplementation.RegisteredRTO
            Get
                Return [RegisteredRTO]
            End Get
            Set(ByVal value As String)
                [RegisteredRTO] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_TruckOwner() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.TruckOwner
            Get
                ' The typed owner is returned as IEntityImplementation. It is Nothing when no
                ' owner is linked.
                Return Me.[TruckOwner]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' CType throws if value is an IEntityImplementation of another entity type.
                ' Nothing passes through and clears the owner.
                Me.[TruckOwner] = CType(value, [TruckOwner])
                ' Raised here because the navigation setter above raises no host notification of
                ' its own.
                If __host IsNot Nothing Then __host.RaisePropertyChanged("TruckOwner")
            End Set
        End Property

        ''' <summary>
        ''' Reported under the navigation name, not the key name, so anything bound to TruckOwner
        ''' refreshes when only the key changes, e.g. Carrier_TruckOwner going from Nothing to 3.
        ''' </summary>
        Private Sub OnCarrier_TruckOwnerChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("TruckOwner")
        End Sub

        #Region "Host implementation"
        ''' <summary>
        ''' Stays Nothing until IEntityImplementation_Initialize is called. Every host call in this
        ''' class checks it first.
        ''' </summary>
        Private __host As IEntityImplementationHost
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
        ''' <summary>
        ''' Changes made before this call reach only Entity Framework's own listeners, not the host.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            Me.__host = host
        End Sub
        ''' <summary>
        ''' Runs for each ReportPropertyChanged made by the setters above. The base call comes first
        ''' so Entity Framework listeners see the change before the host is told under the same
        ''' name, e.g. "RegisteredRTO".
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
