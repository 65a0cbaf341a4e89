' Defines the StateList entity for the ApplicationData model: an integer key and a state name,
' sitting at the one end of four relationships whose collections hold the related CityList,
' Destination, Source and TruckOwner entities. Setters report each change to the Entity Framework
' change tracker. The IImplementation members expose the key, the name and read-only views of the
' four collections to the host. Once Initialize has stored the host, OnPropertyChanged forwards
' every notification to it.
Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.StateList.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.StateList
    '
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="StateList"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [StateList]
        Inherits EntityObject
        Implements IImplementation

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateStateList(ByVal id As Integer, ByVal state As String) As [StateList]
            ' Both values go through the setters. An id of 0 equals the field default, so no
            ' report is made for it.
            Dim o As [StateList] = New [StateList]()
            o.[Id] = id
            o.[State] = state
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
                ' Only the key setter skips unchanged values. Setting Id to its current value
                ' raises nothing.
                If _Id <> value Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [State] As String
            Get
                Return _State
            End Get
            Set(ByVal value As String)
                ' Reports on every assignment, even when the same text is assigned again. Nothing
                ' is accepted despite the non-nullable flag.
                ReportPropertyChanging("State")
                _State = value
                ReportPropertyChanged("State")
            End Set
        End Property
        Private _State As String

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "CityList_StateList", "CityList"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [CityLists] As EntityCollection(Of [CityList])
            Get
                ' Returns the live collection for CityList_StateList, keyed by relationship name
                ' and role. These strings must match the attribute above.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [CityList])("ApplicationData.CityList_StateList", "CityList")
            End Get
            Set(ByVal value As EntityCollection(Of [CityList]))
                ' Nothing is ignored, so an existing collection can be initialized through this
                ' setter but never cleared.
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [CityList])("ApplicationData.CityList_StateList", "CityList", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "Destination_StateList", "Destination"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Destinations] As EntityCollection(Of [Destination])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [Destination])("ApplicationData.Destination_StateList", "Destination")
            End Get
            Set(ByVal value As EntityCollection(Of [Destination]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [Destination])("ApplicationData.Destination_StateList", "Destination", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "Source_StateList", "Source"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [Sources] As EntityCollection(Of [Source])
            Get
                ' Same relationship as Source.StateList, seen from the StateList end. Adding a
                ' Source here links that Source to this state.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [Source])("ApplicationData.Source_StateList", "Source")
            End Get
            Set(ByVal value As EntityCollection(Of [Source]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [Source])("ApplicationData.Source_StateList", "Source", value)
                End If
            End Set
        End Property

        <EdmRelationshipNavigationProperty("ApplicationData", "TruckOwner_StateList", "TruckOwner"), DataMember(), SoapIgnore(), XmlIgnore()> _
        Public Property [TruckOwners] As EntityCollection(Of [TruckOwner])
            Get
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [TruckOwner])("ApplicationData.TruckOwner_StateList", "TruckOwner")
            End Get
            Set(ByVal value As EntityCollection(Of [TruckOwner]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [TruckOwner])("ApplicationData.TruckOwner_StateList", "TruckOwner", value)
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
        Private Property IImplementation_State() As String Implements IImplementation.State
            Get
                Return [State]
            End Get
            Set(ByVal value As String)
                [State] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_CityLists() As IEnumerable Implements IImplementation.CityLists
            Get
                ' The four IImplementation collection members each return the matching live
                ' EntityCollection as a plain IEnumerable, with no setter.
                Return Me.[CityLists]
            End Get
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_Destinations() As IEnumerable Implements IImplementation.Destinations
            Get
                Return Me.[Destinations]
            End Get
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_Sources() As IEnumerable Implements IImplementation.Sources
            Get
                Return Me.[Sources]
            End Get
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_TruckOwners() As IEnumerable Implements IImplementation.TruckOwners
            Get
                Return Me.[TruckOwners]
            End Get
        End Property

        #Region "Host implementation"
        Private __host As IEntityImplementationHost
        Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
            Get
                Return Me.__host
            End Get
        End Property
        Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
            ' Stores the host used by OnPropertyChanged. Before this call, change notifications
            ' stay inside the entity.
            Me.__host = host
        End Sub
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            ' Forwards after the base has raised PropertyChanged, so local subscribers see the
            ' change before the host does.
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
