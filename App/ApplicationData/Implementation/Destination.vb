' Defines the Entity Framework entity for Destination and connects it to the LightSwitch
' entity-implementation interfaces. Scalar setters report changes to Entity Framework, whose
' notifications pass through the overridden OnPropertyChanged to the LightSwitch host once
' Initialize has stored one. Destination holds two references, to a CityList and a StateList. Each
' reference is reachable through its key column, its navigation property and its EntityReference.
' Assigning either key column raises an extra host notification for the matching navigation
' property. Related OrderHeader rows form a collection that the LightSwitch side sees only as
' IEnumerable.
Option Strict Off
Option Explicit On

Namespace ApplicationData.Implementation

#Region "Destination"

''' <summary>
''' IsReference true on DataContract lets the data-contract serializer emit each object once. This
''' matters because Destination refers to CityList and StateList, and CityList also lists
''' Destinations. MetadataType links the nested Metadata class to this type.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="Destination"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.ComponentModel.DataAnnotations.MetadataTypeAttribute(GetType(Destination.Metadata))>  _
Public Class Destination
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    Implements LightSwitchApplication.Destination.DetailsClass.IImplementation, Global.Microsoft.LightSwitch.Internal.IEntityImplementation
    
    #Region "Factory Method"

    '''<summary>
    ''' Create a new Destination object.
    '''</summary>
    '''<param name="id">Initial value of the Id property.</param>
    '''<param name="destinationCompany">Initial value of the DestinationCompany property.</param>
    '''<param name="primaryPhone">Initial value of the PrimaryPhone property.</param>
    '''<param name="contactPerson">Initial value of the ContactPerson property.</param>
    '''<param name="destination_CityList">Initial value of the Destination_CityList property.</param>
    '''<param name="destination_StateList">Initial value of the Destination_StateList property.</param>
    Public Shared Function CreateDestination(ByVal id As Integer, ByVal destinationCompany As String, ByVal primaryPhone As String, ByVal contactPerson As String, ByVal destination_CityList As Integer, ByVal destination_StateList As Integer) As Destination

        ' Takes only the columns the model marks non-nullable: the key, company name, primary
        ' phone, contact person and both reference keys. Address1, Address2, Pin, SecondaryPhone
        ' and Email stay Nothing. CreateDestination(0, ...) reports nothing for Id, because a new
        ' instance already holds 0 and the guard skips equal values.
        Dim newDestination As New Destination
        newDestination.Id = id
        newDestination.DestinationCompany = destinationCompany
        newDestination.PrimaryPhone = primaryPhone
        newDestination.ContactPerson = contactPerson
        newDestination.Destination_CityList = destination_CityList
        newDestination.Destination_StateList = destination_StateList

        Return newDestination
    End Function

    #End Region
    #Region "Primitive Properties"

    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
     Global.System.Runtime.Serialization.DataMemberAttribute()>  _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            ' Entity Framework refuses a reported change to a key property of a tracked entity.
            ' This guard lets code assign the current key again, for example 12 over 12, without
            ' reaching ReportPropertyChanging.
            If (Me._Id <> value) Then
                Me.ReportPropertyChanging("Id")
                Me._Id = value
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As Integer

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property DestinationCompany() As String
        Get
            Return Me._DestinationCompany
        End Get
        Set(ByVal value As String)
            ' Reported on every assignment, even of the same text. The model marks this column
            ' non-nullable, but the setter itself accepts Nothing.
            Me.ReportPropertyChanging("DestinationCompany")
            Me._DestinationCompany = value
            Me.ReportPropertyChanged("DestinationCompany")
        End Set
    End Property
    Private _DestinationCompany As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Address1() As String
        Get
            Return Me._Address1
        End Get
        Set(ByVal value As String)
            ' Declared nullable in the model, so Nothing is a normal value here. Address2, Pin,
            ' SecondaryPhone and Email follow the same pattern.
            Me.ReportPropertyChanging("Address1")
            Me._Address1 = value
            Me.ReportPropertyChanged("Address1")
        End Set
    End Property
    Private _Address1 As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Address2() As String
        Get
            Return Me._Address2
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Address2")
            Me._Address2 = value
            Me.ReportPropertyChanged("Address2")
        End Set
    End Property
    Private _Address2 As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Pin() As String
        Get
            Return Me._Pin
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Pin")
            Me._Pin = value
            Me.ReportPropertyChanged("Pin")
        End Set
    End Property
    Private _Pin As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property PrimaryPhone() As String
        Get
            Return Me._PrimaryPhone
        End Get
        Set(ByVal value As String)
            ' Non-nullable in the model like DestinationCompany and ContactPerson, and also
            ' reported on every assignment.
            Me.ReportPropertyChanging("PrimaryPhone")
            Me._PrimaryPhone = value
            Me.ReportPropertyChanged("PrimaryPhone")
        End Set
    End Property
    Private _PrimaryPhone As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property SecondaryPhone() As String
        Get
            Return Me._SecondaryPhone
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("SecondaryPhone")
            Me._SecondaryPhone = value
            Me.ReportPropertyChanged("SecondaryPhone")
        End Set
    End Property
    Private _SecondaryPhone As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property ContactPerson() As String
        Get
            Return Me._ContactPerson
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("ContactPerson")
            Me._ContactPerson = value
            Me.ReportPropertyChanged("ContactPerson")
        End Set
    End Property
    Private _ContactPerson As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("Email")
            Me._Email = value
            Me.ReportPropertyChanged("Email")
        End Set
    End Property
    Private _Email As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property Destination_CityList() As Integer
        Get
            Return Me._Destination_CityList
        End Get
        Set(ByVal value As Integer)
            ' Key of the related CityList. The setter reports the column itself and then calls
            ' OnDestination_CityListChanged, which sends CityLists to the host. Assigning 5 here
            ' therefore gives the host Destination_CityList followed by CityLists.
            Me.ReportPropertyChanging("Destination_CityList")
            Me._Destination_CityList = value
            Me.ReportPropertyChanged("Destination_CityList")
            Me.OnDestination_CityListChanged()
        End Set
    End Property
    Private _Destination_CityList As Integer

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property Destination_StateList() As Integer
        Get
            Return Me._Destination_StateList
        End Get
        Set(ByVal value As Integer)
            ' Key of the related StateList, handled like Destination_CityList. Assigning it
            ' produces Destination_StateList and then StateList on the host.
            Me.ReportPropertyChanging("Destination_StateList")
            Me._Destination_StateList = value
            Me.ReportPropertyChanged("Destination_StateList")
            Me.OnDestination_StateListChanged()
        End Set
    End Property
    Private _Destination_StateList As Integer

    #End Region
    #Region "Navigation Properties"

    ''' <summary>
    ''' Singular reference despite its plural name. Relationship Destination_CityList, end CityList,
    ''' links it to the same association as the Destination_CityList key column, so both describe
    ''' one related CityList. The getter returns Nothing when none is attached or loaded.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Destination_CityList", "CityList"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property CityLists() As ApplicationData.Implementation.CityList
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.CityList)("ApplicationData.Destination_CityList", "CityList").Value
        End Get
        Set(ByVal value As ApplicationData.Implementation.CityList)
            ' Setting Value changes the relationship in the relationship manager; Nothing detaches
            ' the CityList.
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.CityList)("ApplicationData.Destination_CityList", "CityList").Value = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property CityListsReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.CityList)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.CityList)("ApplicationData.Destination_CityList", "CityList")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.CityList))
            ' Nothing is ignored so the existing reference survives. A non-null reference is
            ' adopted through InitializeRelatedReference.
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ApplicationData.Implementation.CityList)("ApplicationData.Destination_CityList", "CityList", value)
            End If
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Destination_StateList", "StateList"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property StateList() As ApplicationData.Implementation.StateList
        Get
            ' Same pattern as CityLists, over the Destination_StateList association; Value is
            ' Nothing when no StateList is present.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.Destination_StateList", "StateList").Value
        End Get
        Set(ByVal value As ApplicationData.Implementation.StateList)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.Destination_StateList", "StateList").Value = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property StateListReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.StateList)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.Destination_StateList", "StateList")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.StateList))
            ' Nothing leaves the current StateList reference untouched.
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.Destination_StateList", "StateList", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Collection of OrderHeader entities on the OrderHeader_Destination association. It is
    ''' excluded from XML and SOAP serialization but kept for data-contract serialization, and the
    ''' setter adopts a non-null collection through InitializeRelatedCollection.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "OrderHeader_Destination", "OrderHeader"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property OrderHeaders() As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.OrderHeader)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ApplicationData.Implementation.OrderHeader)("ApplicationData.OrderHeader_Destination", "OrderHeader")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.OrderHeader))
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ApplicationData.Implementation.OrderHeader)("ApplicationData.OrderHeader_Destination", "OrderHeader", value)
            End If
        End Set
    End Property

    #End Region

    ''' <summary>
    ''' The private properties from here on satisfy the LightSwitch IImplementation interface. Each
    ''' scalar one delegates to the public property, so values written through the interface get the
    ''' same change reporting, including the key guard in Id.
    ''' </summary>
    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_Id() As Integer Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.Id
        Get
            Return Id
        End Get
        Set(ByVal value As Integer)
            Id = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_DestinationCompany() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.DestinationCompany
        Get
            Return DestinationCompany
        End Get
        Set(ByVal value As String)
            DestinationCompany = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_Address1() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.Address1
        Get
            Return Address1
        End Get
        Set(ByVal value As String)
            Address1 = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_Address2() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.Address2
        Get
            Return Address2
        End Get
        Set(ByVal value As String)
            Address2 = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_Pin() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.Pin
        Get
            Return Pin
        End Get
        Set(ByVal value As String)
            Pin = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_PrimaryPhone() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.PrimaryPhone
        Get
            Return PrimaryPhone
        End Get
        Set(ByVal value As String)
            PrimaryPhone = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_SecondaryPhone() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.SecondaryPhone
        Get
            Return SecondaryPhone
        End Get
        Set(ByVal value As String)
            SecondaryPhone = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_ContactPerson() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.ContactPerson
        Get
            Return ContactPerson
        End Get
        Set(ByVal value As String)
            ContactPerson = value
        End Set
    End Property

    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_Email() As String Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.Email
        Get
            Return Email
        End Get
        Set(ByVal value As String)
            Email = value
        End Set
    End Property

    ''' <summary>
    ''' Presents CityLists as IEntityImplementation. The setter casts with CType, so any other
    ''' implementation type throws InvalidCastException, while Nothing clears the reference. The
    ''' host then hears CityLists, in addition to whatever notifications Entity Framework raises for
    ''' the relationship change.
    ''' </summary>
    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_CityListsImpl() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.CityLists
        Get
            Return CityLists
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            Me.CityLists = CType(value, ApplicationData.Implementation.CityList)
            If Not __host Is Nothing Then
                __host.RaisePropertyChanged("CityLists")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reached only from the Destination_CityList setter. It uses the navigation property's name,
    ''' CityLists, rather than the column name, so bindings to the reference refresh.
    ''' </summary>
    Private Sub OnDestination_CityListChanged()

        If Not __host Is Nothing Then
            __host.RaisePropertyChanged("CityLists")
        End If
    End Sub

    ''' <summary>
    ''' Same adaptation for StateList: cast on write, Nothing clears, and the host hears StateList.
    ''' </summary>
    Private Property LightSwitchApplication_Destination_DetailsClass_IImplementation_StateListImpl() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.StateList
        Get
            Return Me.StateList
        End Get
        Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
            Me.StateList = CType(value, ApplicationData.Implementation.StateList)
            If Not __host Is Nothing Then
                __host.RaisePropertyChanged("StateList")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reached only from the Destination_StateList setter, and skipped when no host is set.
    ''' </summary>
    Private Sub OnDestination_StateListChanged()

        If Not __host Is Nothing Then
            __host.RaisePropertyChanged("StateList")
        End If
    End Sub


    ''' <summary>
    ''' Read-only on the interface, so the LightSwitch side enumerates order headers through this
    ''' property without being able to replace the collection.
    ''' </summary>
    Private ReadOnly Property LightSwitchApplication_Destination_DetailsClass_IImplementation_OrderHeaders() As Global.System.Collections.IEnumerable Implements LightSwitchApplication.Destination.DetailsClass.IImplementation.OrderHeaders
        Get
            Return OrderHeaders
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing before Initialize has run.
    ''' </summary>
    Private ReadOnly Property Host() As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        Get
            Return __host
        End Get
    End Property
    ''' <summary>
    ''' Set only by Initialize. Every host call in this class tests it for Nothing first.
    ''' </summary>
    Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost

    ''' <summary>
    ''' Replaces any earlier host; passing Nothing stops host notifications.
    ''' </summary>
    Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
        __host = host
    End Sub

    ''' <summary>
    ''' Each ReportPropertyChanged call ends here. The base call raises PropertyChanged, and then
    ''' the name goes to the host if one is set. Assigning Email gives the host one notification,
    ''' while assigning either key column gives two.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
        MyBase.OnPropertyChanged(propertyName)
        If Not (__host Is Nothing) Then
            __host.RaisePropertyChanged(propertyName)
        End If
    End Sub

    ''' <summary>
    ''' Holds annotations only, linked by MetadataType on Destination. Include on CityLists and
    ''' StateList asks the domain service to send both related entities with each Destination.
    ''' </summary>
    Friend Class Metadata

        <Global.System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
        Public Property CityLists() As ApplicationData.Implementation.CityList

        <Global.System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
        Public Property StateList() As ApplicationData.Implementation.StateList

        Public Sub New()
        End Sub

    End Class
End Class

#End Region
End Namespace
