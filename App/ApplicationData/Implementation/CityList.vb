' Defines the Entity Framework entity for CityList and connects it to the LightSwitch
' entity-implementation interfaces. Each scalar setter reports its change to Entity Framework's
' change tracker, which raises notifications through the overridden OnPropertyChanged. Once
' Initialize has stored a host, that override also forwards each property name to the host. The
' StateList relationship can be reached three ways: the navigation property, its EntityReference,
' and the CityList_StateList key column. Assigning the key column also sends an extra StateList
' notification to the host. Three related collections are exposed as EntityCollections, and to the
' LightSwitch side as plain IEnumerable.
Option Strict Off
Option Explicit On

Namespace ApplicationData.Implementation

#Region "CityList"

''' <summary>
''' DataContract with IsReference true makes the data-contract serializer keep object identity. The
''' cycle between a CityList and the Destination, Source and TruckOwner entities that point back at
''' it is therefore written once instead of recursing. MetadataType links the nested Metadata class
''' to this type for attribute lookup.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="CityList"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.ComponentModel.DataAnnotations.MetadataTypeAttribute(GetType(CityList.Metadata))>  _
Public Class CityList
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    Implements LightSwitchApplication.CityList.DetailsClass.IImplementation, Global.Microsoft.LightSwitch.Internal.IEntityImplementation
    
    #Region "Factory Method"

    '''<summary>
    ''' Create a new CityList object.
    '''</summary>
    '''<param name="id">Initial value of the Id property.</param>
    '''<param name="city">Initial value of the City property.</param>
    '''<param name="cityList_StateList">Initial value of the CityList_StateList property.</param>
    Public Shared Function CreateCityList(ByVal id As Integer, ByVal city As String, ByVal cityList_StateList As Integer) As CityList

        ' Sets the three columns declared non-nullable and leaves the navigation collections
        ' empty. A new instance already holds 0 in _Id, so CreateCityList(0, ...) hits the
        ' equality guard in Id and reports nothing for it. City and CityList_StateList always
        ' report. No host is attached yet, so no host notifications occur here.
        Dim newCityList As New CityList
        newCityList.Id = id
        newCityList.City = city
        newCityList.CityList_StateList = cityList_StateList

        Return newCityList
    End Function

    #End Region
    #Region "Primitive Properties"

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false)>  _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            ' Only a different value is reported, because Entity Framework refuses a reported
            ' change to a key property of a tracked entity. Setting Id to 7 when it is already 7
            ' returns without touching the change tracker.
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
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set(ByVal value As String)
            ' Unlike Id, this setter has no equality check, so assigning the same text still
            ' reports a change. The setter also does no null check, although the model declares
            ' the column non-nullable.
            Me.ReportPropertyChanging("City")
            Me._City = value
            Me.ReportPropertyChanged("City")
        End Set
    End Property
    Private _City As String

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false)>  _
    Public Property CityList_StateList() As Integer
        Get
            Return Me._CityList_StateList
        End Get
        Set(ByVal value As Integer)
            ' Holds the key value of the related StateList. After the usual reporting,
            ' OnCityList_StateListChanged tells the host that StateList changed. Anything bound to
            ' the navigation property therefore refreshes when only the key column is assigned.
            Me.ReportPropertyChanging("CityList_StateList")
            Me._CityList_StateList = value
            Me.ReportPropertyChanged("CityList_StateList")
            Me.OnCityList_StateListChanged()
        End Set
    End Property
    Private _CityList_StateList As Integer

    #End Region
    #Region "Navigation Properties"

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "CityList_StateList", "StateList"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property StateList() As ApplicationData.Implementation.StateList
        Get
            ' Reads through the relationship manager rather than a field. Value is Nothing when no
            ' StateList is attached or loaded for this entity.
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.CityList_StateList", "StateList").Value
        End Get
        Set(ByVal value As ApplicationData.Implementation.StateList)
            ' Assigning Value changes the relationship held by the relationship manager; assigning
            ' Nothing removes the related StateList.
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.CityList_StateList", "StateList").Value = value
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Property StateListReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.StateList)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.CityList_StateList", "StateList")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of ApplicationData.Implementation.StateList))
            ' A Nothing reference is ignored, which leaves the current reference in place. A
            ' non-null one is adopted with InitializeRelatedReference, as when a deserialized
            ' reference is handed back to the entity.
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of ApplicationData.Implementation.StateList)("ApplicationData.CityList_StateList", "StateList", value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore and SoapIgnore keep this collection out of XML and SOAP serialization, while
    ''' DataMember keeps it in data-contract serialization. This setter, like those of Sources and
    ''' TruckOwners, ignores Nothing and otherwise adopts the given collection through
    ''' InitializeRelatedCollection.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Destination_CityList", "Destination"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property Destination() As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.Destination)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ApplicationData.Implementation.Destination)("ApplicationData.Destination_CityList", "Destination")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.Destination))
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ApplicationData.Implementation.Destination)("ApplicationData.Destination_CityList", "Destination", value)
            End If
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Source_CityList", "Source"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property Sources() As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.Source)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ApplicationData.Implementation.Source)("ApplicationData.Source_CityList", "Source")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.Source))
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ApplicationData.Implementation.Source)("ApplicationData.Source_CityList", "Source", value)
            End If
        End Set
    End Property

    <Global.System.Runtime.Serialization.DataMemberAttribute(),  _
     Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "TruckOwner_CityList", "TruckOwner"),  _
     Global.System.Xml.Serialization.XmlIgnoreAttribute(),  _
     Global.System.Xml.Serialization.SoapIgnoreAttribute()>  _
    Public Property TruckOwners() As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.TruckOwner)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of ApplicationData.Implementation.TruckOwner)("ApplicationData.TruckOwner_CityList", "TruckOwner")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of ApplicationData.Implementation.TruckOwner))
            If Not (value Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of ApplicationData.Implementation.TruckOwner)("ApplicationData.TruckOwner_CityList", "TruckOwner", value)
            End If
        End Set
    End Property

    #End Region

    Private Property LightSwitchApplication_CityList_DetailsClass_IImplementation_Id() As Integer Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.Id
        Get
            Return Id
        End Get
        Set(ByVal value As Integer)
            Id = value
        End Set
    End Property

    Private Property LightSwitchApplication_CityList_DetailsClass_IImplementation_City() As String Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.City
        Get
            Return City
        End Get
        Set(ByVal value As String)
            City = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes StateList to the LightSwitch layer as IEntityImplementation. The setter uses CType,
    ''' so a value of any other implementation type throws InvalidCastException. Nothing passes
    ''' through and clears the relationship, and the host is then told that StateList changed.
    ''' </summary>
    Private Property LightSwitchApplication_CityList_DetailsClass_IImplementation_StateListImpl() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.StateList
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
    ''' Called only from the CityList_StateList setter, and does nothing when no host is attached.
    ''' </summary>
    Private Sub OnCityList_StateListChanged()

        If Not __host Is Nothing Then
            __host.RaisePropertyChanged("StateList")
        End If
    End Sub


    ''' <summary>
    ''' The collections reach the LightSwitch layer only as IEnumerable with no setter, so that
    ''' layer enumerates them through these properties.
    ''' </summary>
    Private ReadOnly Property LightSwitchApplication_CityList_DetailsClass_IImplementation_Destination() As Global.System.Collections.IEnumerable Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.Destination
        Get
            Return Me.Destination
        End Get
    End Property

    Private ReadOnly Property LightSwitchApplication_CityList_DetailsClass_IImplementation_Sources() As Global.System.Collections.IEnumerable Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.Sources
        Get
            Return Sources
        End Get
    End Property

    Private ReadOnly Property LightSwitchApplication_CityList_DetailsClass_IImplementation_TruckOwners() As Global.System.Collections.IEnumerable Implements LightSwitchApplication.CityList.DetailsClass.IImplementation.TruckOwners
        Get
            Return TruckOwners
        End Get
    End Property

    Private ReadOnly Property Host() As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        Get
            Return __host
        End Get
    End Property
    ''' <summary>
    ''' Nothing until Initialize runs, and each host call in this class checks it first. An entity
    ''' used before initialization still works, but its notifications go only through Entity
    ''' Framework.
    ''' </summary>
    Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost

    ''' <summary>
    ''' Stores the host unconditionally. A second call replaces the earlier host, and passing
    ''' Nothing turns host notifications off.
    ''' </summary>
    Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
        __host = host
    End Sub

    ''' <summary>
    ''' Entity Framework's ReportPropertyChanged ends here. The base call raises PropertyChanged,
    ''' and then the same name is forwarded to the host. Setting City gives the host one
    ''' notification, City. Setting CityList_StateList gives CityList_StateList followed by
    ''' StateList.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
        MyBase.OnPropertyChanged(propertyName)
        If Not (__host Is Nothing) Then
            __host.RaisePropertyChanged(propertyName)
        End If
    End Sub

    ''' <summary>
    ''' Carries annotations only, linked through MetadataType on CityList. Include on StateList asks
    ''' the domain service to send the related StateList along with each CityList it returns.
    ''' </summary>
    Friend Class Metadata

        <Global.System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
        Public Property StateList() As ApplicationData.Implementation.StateList

        Public Sub New()
        End Sub

    End Class
End Class

#End Region
End Namespace
