' Defines the Entity Framework entity for a truck owner record and adapts it to the LightSwitch
' details interface, so that the same stored values can be read and written either directly or
' through that interface. Scalar values live in private backing fields, and every setter reports
' the change to Entity Framework through ReportPropertyChanging and ReportPropertyChanged. Related
' CityList, StateList, Carrier and OrderHeader entities are not stored in fields; each access goes
' through the RelationshipManager using the association names of the ApplicationData model. The
' interface members forward to the public properties, so both paths share one set of
' notifications. A LightSwitch host handed in through Initialize also receives each change
' notification, but until Initialize runs, only Entity Framework sees the changes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Internal
Imports Microsoft.LightSwitch.Server
Imports System.Collections.Generic
Imports System.Runtime.Serialization

Imports System.Data.EntityClient
Imports System.Xml
Imports System.Xml.Serialization

Namespace ApplicationData.Implementation
    
    ''' <summary>
    ''' IsReference:=True makes the data contract serializer keep object identity, so a graph in
    ''' which an owner reaches a carrier that points back to the same owner is written once rather
    ''' than looping. The attributes map the class to the ApplicationData.TruckOwner entity type and
    ''' take extra annotations from the nested Metadata class.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
     System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="TruckOwner"),  _
     System.ComponentModel.DataAnnotations.MetadataTypeAttribute(GetType(TruckOwner.Metadata)),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Class TruckOwner
        Inherits System.Data.Objects.DataClasses.EntityObject
        Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation
        
        #Region "Factory Method"
        
        '''<summary>
        ''' Create a new TruckOwner object.
        '''</summary>
        '''<param name="id">Initial value of the Id property.</param>
        '''<param name="lastName">Initial value of the LastName property.</param>
        '''<param name="firstName">Initial value of the FirstName property.</param>
        '''<param name="primaryPhone">Initial value of the PrimaryPhone property.</param>
        '''<param name="truckOwner_CityList">Initial value of the TruckOwner_CityList property.</param>
        '''<param name="truckOwner_StateList">Initial value of the TruckOwner_StateList property.</param>
        Public Shared Function CreateTruckOwner(ByVal id As Integer, ByVal lastName As String, ByVal firstName As String, ByVal primaryPhone As String, ByVal truckOwner_CityList As Integer, ByVal truckOwner_StateList As Integer) As TruckOwner
            ' Only the properties marked non-nullable are set here; Address1, Address2, Pin,
            ' SecondaryPhone and Email stay Nothing. Each assignment goes through the property
            ' setter, so change notifications fire, but __host is still Nothing on a new object,
            ' so no host hears them.
            Dim owner as TruckOwner = New TruckOwner()
            ' CreateTruckOwner(1, "Lee", "Sam", "555", 3, 7) yields Id 1 and the integers 3 and 7
            ' in TruckOwner_CityList and TruckOwner_StateList; the CityList and StateList
            ' navigation properties are not set by this.
            owner.Id = id
            owner.LastName = lastName
            owner.FirstName = firstName
            owner.PrimaryPhone = primaryPhone
            owner.TruckOwner_CityList = truckOwner_CityList
            owner.TruckOwner_StateList = truckOwner_StateList
            Return owner
        End Function
        #End Region
        #Region "Simple Properties"
        
        '''<summary>
        ''' There are no comments for Id in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=true, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Id() As Integer
            Get
                Return Me._Id
            End Get
            Set
                ' Id is the only setter with an equality check, so assigning the value it already
                ' holds raises no notifications at all. Every other setter reports a change even
                ' when the value is the same.
                If (Me._Id <> Value) Then
                    ' Changing is reported before the field is written and Changed after, so
                    ' change tracking can see the old value before it is replaced.
                    Me.ReportPropertyChanging("Id")
                    Me._Id = Value
                    Me.ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Backing field for the entity key; it stays 0 until set.
        ''' </summary>
        Private _Id As Integer
        
        '''<summary>
        ''' There are no comments for LastName in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastName() As String
            Get
                Return Me._LastName
            End Get
            Set
                ' There is no equality test or Nothing check here. The non-nullable rule comes
                ' only from the EdmScalarProperty attribute, and both notifications are raised for
                ' every assignment.
                Me.ReportPropertyChanging("LastName")
                Me._LastName = Value
                Me.ReportPropertyChanged("LastName")
            End Set
        End Property
        ''' <summary>
        ''' Backing field read by the LastName getter and by the details interface through LastName.
        ''' </summary>
        Private _LastName As String
        
        '''<summary>
        ''' There are no comments for FirstName in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FirstName() As String
            Get
                Return Me._FirstName
            End Get
            Set
                Me.ReportPropertyChanging("FirstName")
                Me._FirstName = Value
                Me.ReportPropertyChanged("FirstName")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for FirstName, written only through the property so notifications are
        ''' never skipped.
        ''' </summary>
        Private _FirstName As String
        
        '''<summary>
        ''' There are no comments for Address1 in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address1() As String
            Get
                ' Address1 is declared nullable and is not set by CreateTruckOwner, so a Nothing
                ' value here is normal.
                Return Me._Address1
            End Get
            Set
                Me.ReportPropertyChanging("Address1")
                Me._Address1 = Value
                Me.ReportPropertyChanged("Address1")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for Address1.
        ''' </summary>
        Private _Address1 As String
        
        '''<summary>
        ''' There are no comments for Address2 in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address2() As String
            Get
                Return Me._Address2
            End Get
            Set
                Me.ReportPropertyChanging("Address2")
                Me._Address2 = Value
                Me.ReportPropertyChanged("Address2")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for Address2, which is nullable like Address1.
        ''' </summary>
        Private _Address2 As String
        
        '''<summary>
        ''' There are no comments for Pin in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Pin() As String
            Get
                ' Pin is stored as a string and nullable, so leading zeros and an absent value are
                ' both kept as given.
                Return Me._Pin
            End Get
            Set
                Me.ReportPropertyChanging("Pin")
                Me._Pin = Value
                Me.ReportPropertyChanged("Pin")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for Pin.
        ''' </summary>
        Private _Pin As String
        
        '''<summary>
        ''' There are no comments for PrimaryPhone in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaryPhone() As String
            Get
                ' PrimaryPhone is the only phone marked non-nullable and is required by
                ' CreateTruckOwner; SecondaryPhone below is optional.
                Return Me._PrimaryPhone
            End Get
            Set
                Me.ReportPropertyChanging("PrimaryPhone")
                Me._PrimaryPhone = Value
                Me.ReportPropertyChanged("PrimaryPhone")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for PrimaryPhone.
        ''' </summary>
        Private _PrimaryPhone As String
        
        '''<summary>
        ''' There are no comments for SecondaryPhone in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SecondaryPhone() As String
            Get
                Return Me._SecondaryPhone
            End Get
            Set
                Me.ReportPropertyChanging("SecondaryPhone")
                Me._SecondaryPhone = Value
                Me.ReportPropertyChanged("SecondaryPhone")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for SecondaryPhone.
        ''' </summary>
        Private _SecondaryPhone As String
        
        '''<summary>
        ''' There are no comments for Email in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=true),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Email() As String
            Get
                Return Me._Email
            End Get
            Set
                Me.ReportPropertyChanging("Email")
                Me._Email = Value
                Me.ReportPropertyChanged("Email")
            End Set
        End Property
        ''' <summary>
        ''' Backing field for Email, kept as a plain string with no format check in this class.
        ''' </summary>
        Private _Email As String
        
        '''<summary>
        ''' There are no comments for TruckOwner_CityList in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TruckOwner_CityList() As Integer
            Get
                Return Me._TruckOwner_CityList
            End Get
            Set
                ' ReportPropertyChanged ends up in the OnPropertyChanged override, which passes
                ' "TruckOwner_CityList" to the host. OnTruckOwner_CityListChanged then raises
                ' "CityList" as well. Setting the value from 3 to 5 therefore gives the host two
                ' notifications in that order.
                Me.ReportPropertyChanging("TruckOwner_CityList")
                Me._TruckOwner_CityList = Value
                Me.ReportPropertyChanged("TruckOwner_CityList")
                ' This is what makes the host refresh the CityList navigation value when only the
                ' integer changes.
                Me.OnTruckOwner_CityListChanged
            End Set
        End Property
        ''' <summary>
        ''' Backing field for the integer tied to the TruckOwner_CityList association.
        ''' </summary>
        Private _TruckOwner_CityList As Integer
        
        '''<summary>
        ''' There are no comments for TruckOwner_StateList in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=false, IsNullable:=false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TruckOwner_StateList() As Integer
            Get
                Return Me._TruckOwner_StateList
            End Get
            Set
                ' This follows the same pattern as TruckOwner_CityList. The host gets
                ' "TruckOwner_StateList" from OnPropertyChanged, then "StateList" from
                ' OnTruckOwner_StateListChanged.
                Me.ReportPropertyChanging("TruckOwner_StateList")
                Me._TruckOwner_StateList = Value
                Me.ReportPropertyChanged("TruckOwner_StateList")
                Me.OnTruckOwner_StateListChanged
            End Set
        End Property
        ''' <summary>
        ''' Backing field for the integer tied to the TruckOwner_StateList association.
        ''' </summary>
        Private _TruckOwner_StateList As Integer
        #End Region
        #Region "Navigation Properties"
        
        '''<summary>
        ''' There are no comments for CityList in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "TruckOwner_CityList", "CityList"),  _
         System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property CityList() As CityList
            Get
                ' The related entity is looked up through the TruckOwner_CityList association,
                ' using the CityList end. Value is Nothing when no entity is related or when the
                ' related one is not loaded.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CityList)("ApplicationData.TruckOwner_CityList", "CityList").Value
            End Get
            Set
                ' Assigning through the reference's Value updates the relationship in the
                ' RelationshipManager rather than any field of this class. Assigning Nothing
                ' clears the relationship.
                CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CityList)("ApplicationData.TruckOwner_CityList", "CityList").Value = value
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for CityList in the schema.
        '''</summary>
        <System.ComponentModel.BrowsableAttribute(false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CityListReference() As System.Data.Objects.DataClasses.EntityReference(Of CityList)
            Get
                ' This returns the EntityReference itself rather than the related entity, so
                ' callers can use its members such as Load or IsLoaded. Browsable(False) keeps it
                ' out of designer property lists.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of CityList)("ApplicationData.TruckOwner_CityList", "CityList")
            End Get
            Set
                ' A Nothing value is ignored, so the existing reference stays in place. A
                ' non-Nothing reference is handed to InitializeRelatedReference instead of being
                ' copied field by field.
                If (Not (value) Is Nothing) Then
                    CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of CityList)("ApplicationData.TruckOwner_CityList", "CityList", value)
                End If
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for StateList in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "TruckOwner_StateList", "StateList"),  _
         System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property StateList() As StateList
            Get
                ' Navigation properties go into WCF data contracts but are skipped by the XML and
                ' SOAP serializers.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of StateList)("ApplicationData.TruckOwner_StateList", "StateList").Value
            End Get
            Set
                ' This works the same as the CityList setter, going through the
                ' TruckOwner_StateList association and its StateList end.
                CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of StateList)("ApplicationData.TruckOwner_StateList", "StateList").Value = value
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for StateList in the schema.
        '''</summary>
        <System.ComponentModel.BrowsableAttribute(false),  _
         System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StateListReference() As System.Data.Objects.DataClasses.EntityReference(Of StateList)
            Get
                ' Returns the StateList EntityReference, which is hidden from designers like
                ' CityListReference.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of StateList)("ApplicationData.TruckOwner_StateList", "StateList")
            End Get
            Set
                ' Nothing is ignored here as well; only a supplied reference is passed to
                ' InitializeRelatedReference.
                If (Not (value) Is Nothing) Then
                    CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of StateList)("ApplicationData.TruckOwner_StateList", "StateList", value)
                End If
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for Carriers in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "Carrier_TruckOwner", "Carrier"),  _
         System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property Carriers() As System.Data.Objects.DataClasses.EntityCollection(Of Carrier)
            Get
                ' This is the many side of the Carrier_TruckOwner association, so a collection is
                ' returned. It is fetched from the RelationshipManager on each access rather than
                ' cached here.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Carrier)("ApplicationData.Carrier_TruckOwner", "Carrier")
            End Get
            Set
                ' The setter never replaces the collection with Nothing. A supplied collection
                ' goes to InitializeRelatedCollection.
                If (Not (value) Is Nothing) Then
                    CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Carrier)("ApplicationData.Carrier_TruckOwner", "Carrier", value)
                End If
            End Set
        End Property
        
        '''<summary>
        ''' There are no comments for OrderHeaders in the schema.
        '''</summary>
        <System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("ApplicationData", "OrderHeader_TruckOwner", "OrderHeader"),  _
         System.Runtime.Serialization.DataMemberAttribute(),  _
         System.Xml.Serialization.XmlIgnoreAttribute(),  _
         System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property OrderHeaders() As System.Data.Objects.DataClasses.EntityCollection(Of OrderHeader)
            Get
                ' OrderHeaders follows the Carriers pattern, using the OrderHeader_TruckOwner
                ' association and its OrderHeader end.
                Return CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of OrderHeader)("ApplicationData.OrderHeader_TruckOwner", "OrderHeader")
            End Get
            Set
                If (Not (value) Is Nothing) Then
                    CType(Me,System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of OrderHeader)("ApplicationData.OrderHeader_TruckOwner", "OrderHeader", value)
                End If
            End Set
        End Property
        #End Region
        #Region "Entity Implementation of - TruckOwner.Details"
        
        ''' <summary>
        ''' Each interface member forwards to the public property of the same name, so writes made
        ''' by LightSwitch go through the same Entity Framework notifications and the same host
        ''' forwarding as direct writes.
        ''' </summary>
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Id() As Integer Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Id
            Get
                Return Id
            End Get
            Set
                Id = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_LastName() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.LastName
            Get
                Return LastName
            End Get
            Set
                LastName = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_FirstName() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.FirstName
            Get
                Return FirstName
            End Get
            Set
                FirstName = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Address1() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Address1
            Get
                Return Address1
            End Get
            Set
                Address1 = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Address2() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Address2
            Get
                Return Address2
            End Get
            Set
                Address2 = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Pin() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Pin
            Get
                Return Pin
            End Get
            Set
                Pin = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_PrimaryPhone() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.PrimaryPhone
            Get
                Return PrimaryPhone
            End Get
            Set
                PrimaryPhone = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_SecondaryPhone() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.SecondaryPhone
            Get
                Return SecondaryPhone
            End Get
            Set
                SecondaryPhone = Value
            End Set
        End Property
        
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Email() As String Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Email
            Get
                Return Email
            End Get
            Set
                Email = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Through the interface the related city is typed only as IEntityImplementation. The
        ''' setter casts it with CType, which throws InvalidCastException for any object that is not
        ''' a CityList.
        ''' </summary>
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_CityList() As IEntityImplementation Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.CityList
            Get
                Return Me.CityList
            End Get
            Set
                Me.CityList = CType(value,CityList)
                ' The public CityList setter does not notify the host itself, so this setter
                ' raises "CityList" explicitly after assigning.
                If Not __host Is Nothing Then __host.RaisePropertyChanged("CityList")
            End Set
        End Property
        
        ''' <summary>
        ''' Called only from the TruckOwner_CityList setter, after Entity Framework has been told of
        ''' the change.
        ''' </summary>
        Private Sub OnTruckOwner_CityListChanged()
            If Not __host Is Nothing Then __host.RaisePropertyChanged("CityList")
        End Sub
        
        ''' <summary>
        ''' Same shape as the CityList member: casts to StateList, assigns through the public
        ''' property, then notifies the host.
        ''' </summary>
        Private Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_StateList() As IEntityImplementation Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.StateList
            Get
                Return Me.StateList
            End Get
            Set
                Me.StateList = CType(value,StateList)
                If Not __host Is Nothing Then __host.RaisePropertyChanged("StateList")
            End Set
        End Property
        
        ''' <summary>
        ''' Called only from the TruckOwner_StateList setter.
        ''' </summary>
        Private Sub OnTruckOwner_StateListChanged()
            If Not __host Is Nothing Then __host.RaisePropertyChanged("StateList")
        End Sub
        
        ''' <summary>
        ''' The collections are exposed read-only and untyped as IEnumerable. LightSwitch can
        ''' enumerate them through the interface but cannot replace them.
        ''' </summary>
        Private ReadOnly Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_Carriers() As System.Collections.IEnumerable Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Carriers
            Get
                Return Carriers
            End Get
        End Property
        
        Private ReadOnly Property __LightSwitchApplication_TruckOwner_DetailsClass_IImplementation_OrderHeaders() As System.Collections.IEnumerable Implements LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.OrderHeaders
            Get
                Return OrderHeaders
            End Get
        End Property
        
        ''' <summary>
        ''' Returns whatever Initialize last stored, which is Nothing before the first call.
        ''' </summary>
        Private ReadOnly Property IEntityImplementation_Host() As Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Host
            Get
                Return __host
            End Get
        End Property
        
        ''' <summary>
        ''' A second call replaces the host, and later notifications go only to the new one.
        ''' </summary>
        Private Sub IEntityImplementation_Initialize(host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
            __host = host
        End Sub
        
        ''' <summary>
        ''' Every use of __host checks it for Nothing first, so notifications before Initialize are
        ''' dropped rather than failing.
        ''' </summary>
        Private __host As Microsoft.LightSwitch.Internal.IEntityImplementationHost
        #End Region
        #Region "OnPropertyChanged"
        ''' <summary>
        ''' Entity Framework property changes arrive here through ReportPropertyChanged. The base
        ''' call raises PropertyChanged first, then the same property name is passed on to the host.
        ''' </summary>
        Protected Overrides Sub OnPropertyChanged  _
                (ByVal propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            if Not __host Is Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
        ''' <summary>
        ''' This class is reached through the MetadataType attribute on TruckOwner, and its
        ''' properties are never read as values. IncludeAttribute makes the domain service send the
        ''' related CityList and StateList entities with each TruckOwner. Carriers and OrderHeaders
        ''' are not listed here, so they carry no IncludeAttribute.
        ''' </summary>
        Friend Class Metadata
            
            <System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
            Public Property CityList() As CityList
            
            <System.ServiceModel.DomainServices.Server.IncludeAttribute()>  _
            Public Property StateList() As StateList
            
        End Class
    End Class
End Namespace
