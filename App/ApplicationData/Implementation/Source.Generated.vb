' Defines the Source entity for the ApplicationData model: company, address, phone, contact and
' email fields, plus the keys of its CityList and StateList. Each scalar setter reports to the
' Entity Framework change tracker. The two key setters also raise the name of their matching
' navigation property, so the host sees the related entity change too. CityList and StateList are
' single references and OrderHeaders is a collection, all kept by the relationship manager.
' IImplementation mirrors everything for the host, and OnPropertyChanged forwards notifications
' once Initialize has stored it.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports System.ServiceModel.DomainServices.Server
Imports System.ComponentModel.DataAnnotations
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.Source.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.Source
    '
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="Source"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), [MetadataType](GetType([Source].Metadata)), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [Source]
        Inherits EntityObject
        Implements IImplementation

        ''' <summary>
        ''' Buddy class picked up through the MetadataType attribute. Include marks the CityList and
        ''' StateList associations to be sent along with a Source through a domain service.
        ''' OrderHeaders is not listed.
        ''' </summary>
        Friend Class Metadata
            <Include()>
            Public Property [CityList] As [CityList]
            <Include()>
            Public Property [StateList] As [StateList]
        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateSource(ByVal id As Integer, ByVal sourceCompany As String, ByVal primaryPhone As String, ByVal contactPerson As String, ByVal source_CityList As Integer, ByVal source_StateList As Integer) As [Source]
            ' Only the fields declared non-nullable, plus the two foreign keys, are parameters.
            ' Address1, Address2, Pin, SecondaryPhone and Email stay Nothing until set. For
            ' example, CreateSource(0, "A", "1", "B", 3, 7) leaves Id at 0 without a report and
            ' sets both keys, each of which also raises its navigation name.
            Dim o As [Source] = New [Source]()
            o.[Id] = id
            o.[SourceCompany] = sourceCompany
            o.[PrimaryPhone] = primaryPhone
            o.[ContactPerson] = contactPerson
            o.[Source_CityList] = source_CityList
            o.[Source_StateList] = source_StateList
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
                ' The equality check is kept only on the key, so re-assigning the same Id produces
                ' no change report.
                If _Id <> value Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        ''' <summary>
        ''' Nothing is stored as given. The IsNullable flag describes the model column and is not
        ''' checked in this setter.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [SourceCompany] As String
            Get
                Return _SourceCompany
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("SourceCompany")
                _SourceCompany = value
                ReportPropertyChanged("SourceCompany")
            End Set
        End Property
        Private _SourceCompany As String

        ''' <summary>
        ''' Nullable in the model, and not among the factory parameters, so a new Source starts with
        ''' this as Nothing.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Address1] As String
            Get
                Return _Address1
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("Address1")
                _Address1 = value
                ReportPropertyChanged("Address1")
            End Set
        End Property
        Private _Address1 As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Address2] As String
            Get
                Return _Address2
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("Address2")
                _Address2 = value
                ReportPropertyChanged("Address2")
            End Set
        End Property
        Private _Address2 As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Pin] As String
            Get
                Return _Pin
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("Pin")
                _Pin = value
                ReportPropertyChanged("Pin")
            End Set
        End Property
        Private _Pin As String

        ''' <summary>
        ''' Declared non-nullable in the model and set by the factory, but the setter accepts any
        ''' string, including Nothing.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [PrimaryPhone] As String
            Get
                Return _PrimaryPhone
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("PrimaryPhone")
                _PrimaryPhone = value
                ReportPropertyChanged("PrimaryPhone")
            End Set
        End Property
        Private _PrimaryPhone As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [SecondaryPhone] As String
            Get
                Return _SecondaryPhone
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("SecondaryPhone")
                _SecondaryPhone = value
                ReportPropertyChanged("SecondaryPhone")
            End Set
        End Property
        Private _SecondaryPhone As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [ContactPerson] As String
            Get
                Return _ContactPerson
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("ContactPerson")
                _ContactPerson = value
                ReportPropertyChanged("ContactPerson")
            End Set
        End Property
        Private _ContactPerson As String

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=true), DataMember()> _
        Public Property [Email] As String
            Get
                Return _Email
            End Get
            Set(ByVal value As String)
                ReportPropertyChanging("Email")
                _Email = value
                ReportPropertyChanged("Email")
            End Set
        End Property
        Private _Email As String

        ''' <summary>
        ''' Integer key of the related CityList under the Source_CityList relationship. The CityList
        ''' navigation property below is the object view of the same link.
        ''' </summary>
        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Source_CityList] As Integer
            Get
                Return _Source_CityList
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("Source_CityList")
                _Source_CityList = value
                ReportPropertyChanged("Source_CityList")
                ' Called after ReportPropertyChanged, so the host hears "Source_CityList" and then
                ' "CityList", keeping displays of the related city in step with the key.
                OnSource_CityListChanged()
            End Set
        End Property
        Private _Source_CityList As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Source_StateList] As Integer
            Get
                Return _Source_StateList
            End Get
            Set(ByVal value As Integer)
                ReportPropertyChanging("Source_StateList")
                _Source_StateList = value
                ReportPropertyChanged("Source_StateList")
                ' Same pattern as the city key: the StateList navigation name is raised after the
                ' scalar change.
                OnSource_StateListChanged()
            End Set
        End Property
        Private _Source_StateList As Integer

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "Source_CityList", "CityList"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [CityList] As [CityList]
            Get
                ' Reads the single-valued end of Source_CityList through the relationship manager.
                ' The name and role strings must match the attribute above. Value is Nothing when
                ' nothing is attached or loaded.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [CityList])("ApplicationData.Source_CityList", "CityList").Value
            End Get
            Set(ByVal value As [CityList])
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [CityList])("ApplicationData.Source_CityList", "CityList").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property CityListReference() As EntityReference(Of [CityList])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [CityList])("ApplicationData.Source_CityList", "CityList")
            End Get
            Set(ByVal value As EntityReference(Of [CityList]))
                ' A Nothing reference is ignored, so this setter can only attach a reference and
                ' never clears one.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [CityList])("ApplicationData.Source_CityList", "CityList", value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Same relationship name as StateList.Sources, with the roles reversed, so both entities
        ''' see one association from opposite ends.
        ''' </summary>
        <EdmRelationshipNavigationProperty("ApplicationData", "Source_StateList", "StateList"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [StateList] As [StateList]
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [StateList])("ApplicationData.Source_StateList", "StateList").Value
            End Get
            Set(ByVal value As [StateList])
                CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [StateList])("ApplicationData.Source_StateList", "StateList").Value = value
            End Set
        End Property

        <BrowsableAttribute(False), DataMemberAttribute()> _
        Public Property StateListReference() As EntityReference(Of [StateList])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of [StateList])("ApplicationData.Source_StateList", "StateList")
            End Get
            Set(ByVal value As EntityReference(Of [StateList]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of [StateList])("ApplicationData.Source_StateList", "StateList", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Source", "OrderHeader"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [OrderHeaders] As EntityCollection(Of [OrderHeader])
            Get
                ' The live EntityCollection for OrderHeader_Source. Items added here are
                ' associated with this Source rather than copied.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_Source", "OrderHeader")
            End Get
            Set(ByVal value As EntityCollection(Of [OrderHeader]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_Source", "OrderHeader", value)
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
        Private Property IImplementation_SourceCompany() As String Implements IImplementation.SourceCompany
            Get
                Return [SourceCompany]
            End Get
            Set(ByVal value As String)
                [SourceCompany] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Address1() As String Implements IImplementation.Address1
            Get
                Return [Address1]
            End Get
            Set(ByVal value As String)
                [Address1] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Address2() As String Implements IImplementation.Address2
            Get
                Return [Address2]
            End Get
            Set(ByVal value As String)
                [Address2] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Pin() As String Implements IImplementation.Pin
            Get
                Return [Pin]
            End Get
            Set(ByVal value As String)
                [Pin] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_PrimaryPhone() As String Implements IImplementation.PrimaryPhone
            Get
                Return [PrimaryPhone]
            End Get
            Set(ByVal value As String)
                [PrimaryPhone] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_SecondaryPhone() As String Implements IImplementation.SecondaryPhone
            Get
                Return [SecondaryPhone]
            End Get
            Set(ByVal value As String)
                [SecondaryPhone] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_ContactPerson() As String Implements IImplementation.ContactPerson
            Get
                Return [ContactPerson]
            End Get
            Set(ByVal value As String)
                [ContactPerson] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_Email() As String Implements IImplementation.Email
            Get
                Return [Email]
            End Get
            Set(ByVal value As String)
                [Email] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_CityList() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.CityList
            Get
                Return Me.[CityList]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' CType throws InvalidCastException for any entity that is not a CityList. Nothing
                ' clears the reference.
                Me.[CityList] = CType(value, [CityList])
                ' The navigation assignment bypasses the scalar setters, so "CityList" is raised
                ' to the host here directly. It is not raised for Source_CityList.
                If __host IsNot Nothing Then __host.RaisePropertyChanged("CityList")
            End Set
        End Property

        ''' <summary>
        ''' Shared by the Source_CityList setter. It does nothing before the host is initialized.
        ''' </summary>
        Private Sub OnSource_CityListChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("CityList")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private Property IImplementation_StateList() As Global.Microsoft.LightSwitch.Internal.IEntityImplementation Implements IImplementation.StateList
            Get
                Return Me.[StateList]
            End Get
            Set(ByVal value As Global.Microsoft.LightSwitch.Internal.IEntityImplementation)
                ' Same cast rule as the city setter: a non-StateList entity throws, and Nothing
                ' clears the link.
                Me.[StateList] = CType(value, [StateList])
                If __host IsNot Nothing Then __host.RaisePropertyChanged("StateList")
            End Set
        End Property

        ''' <summary>
        ''' Raised from the Source_StateList setter so the host refreshes the related state when
        ''' only the key changes.
        ''' </summary>
        Private Sub OnSource_StateListChanged()
            If __host IsNot Nothing Then __host.RaisePropertyChanged("StateList")
        End Sub

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_OrderHeaders() As IEnumerable Implements IImplementation.OrderHeaders
            Get
                ' Read-only IEnumerable view, so the host can enumerate the collection but cannot
                ' swap it.
                Return Me.[OrderHeaders]
            End Get
        End Property

        #Region "Host implementation"
        ''' <summary>
        ''' Nothing until IEntityImplementation_Initialize. All host calls in this class check it
        ''' before use.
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
            ' The base call runs first for ordinary PropertyChanged subscribers.
            ' ReportPropertyChanged from each scalar setter ends up here, which is how the host
            ' hears of those changes.
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
