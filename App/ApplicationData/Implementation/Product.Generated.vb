' Defines the Product entity for the ApplicationData model: an integer key and a name, plus the
' collection of OrderHeaders related to it. Setters report each change to the Entity Framework
' change tracker. The IImplementation members give the host access to the same data. Once
' Initialize stores the host, OnPropertyChanged forwards every notification to it. There is no
' Metadata buddy class, so no association is marked for inclusion.
Option Strict On
Option Explicit On

Imports System.Data.Objects.DataClasses
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Microsoft.LightSwitch.Internal
Imports LightSwitchApplication.Product.DetailsClass

Namespace ApplicationData.Implementation

    '
    ' ApplicationData.Product
    '
    <EdmEntityType(NamespaceName:="ApplicationData", Name:="Product"), System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.Diagnostics.DebuggerNonUserCodeAttribute(), Serializable(),
     DataContract(IsReference:=true)>
    Public Class [Product]
        Inherits EntityObject
        Implements IImplementation

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New()
        End Sub


        '
        ' Factory Method
        '
        Public Shared Function CreateProduct(ByVal id As Integer, ByVal name As String) As [Product]
            ' The name goes through the setter as given, so Nothing is stored unchanged. The
            ' change reports fire, but nothing reaches a host yet.
            Dim o As [Product] = New [Product]()
            o.[Id] = id
            o.[Name] = name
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
                ' Only the key setter skips an unchanged value. Setting Id to its current value
                ' reports nothing.
                If _Id <> value Then
                    ReportPropertyChanging("Id")
                    _Id = value
                    ReportPropertyChanged("Id")
                End If
            End Set
        End Property
        Private _Id As Integer

        <EdmScalarProperty(EntityKeyProperty:=false, IsNullable:=false), DataMember()> _
        Public Property [Name] As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                ' This setter reports a change on every assignment, including when the same string
                ' is set again.
                ReportPropertyChanging("Name")
                _Name = value
                ReportPropertyChanged("Name")
            End Set
        End Property
        Private _Name As String

        '
        ' Navigation Properties
        '
        <EdmRelationshipNavigationProperty("ApplicationData", "OrderHeader_Product", "OrderHeader"), SoapIgnore(), XmlIgnore(), DataMember()> _
        Public Property [OrderHeaders] As EntityCollection(Of [OrderHeader])
            Get
                ' Returns the live collection the relationship manager keeps for the
                ' OrderHeader_Product relationship. Adding or removing items changes the
                ' association, not a copy.
                Return CType(Me, IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_Product", "OrderHeader")
            End Get
            Set(ByVal value As EntityCollection(Of [OrderHeader]))
                If Not value Is Nothing Then
                    CType(Me, IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of [OrderHeader])("ApplicationData.OrderHeader_Product", "OrderHeader", value)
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
        Private Property IImplementation_Name() As String Implements IImplementation.Name
            Get
                Return [Name]
            End Get
            Set(ByVal value As String)
                [Name] = value
            End Set
        End Property

        ''' <summary>
        ''' No Metadata Documentation available.
        ''' </summary>
        Private ReadOnly Property IImplementation_OrderHeaders() As IEnumerable Implements IImplementation.OrderHeaders
            Get
                ' Exposed read-only as a plain IEnumerable, so the host can enumerate related
                ' OrderHeaders but cannot replace the collection through this member.
                Return Me.[OrderHeaders]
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
            Me.__host = host
        End Sub
        Protected Overrides Sub OnPropertyChanged(propertyName As String)
            MyBase.OnPropertyChanged(propertyName)
            ' The host receives every property name the base raises, but only after Initialize has
            ' set __host.
            If __host IsNot Nothing Then __host.RaisePropertyChanged(propertyName)
        End Sub
        #End Region
    End Class

End Namespace
