' Defines the Entity Framework entity for Driver, which has only its integer key and no
' relationships, and connects it to the LightSwitch entity-implementation interfaces. Id changes
' are reported to Entity Framework. Once Initialize has stored a host, OnPropertyChanged forwards
' each reported name to it.
Option Strict Off
Option Explicit On

Namespace ApplicationData.Implementation

#Region "Driver"

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=true),  _
 Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="ApplicationData", Name:="Driver"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class Driver
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    Implements LightSwitchApplication.Driver.DetailsClass.IImplementation, Global.Microsoft.LightSwitch.Internal.IEntityImplementation
    
    #Region "Factory Method"

    '''<summary>
    ''' Create a new Driver object.
    '''</summary>
    '''<param name="id">Initial value of the Id property.</param>
    Public Shared Function CreateDriver(ByVal id As Integer) As Driver

        ' CreateDriver(0) reports nothing for Id, because a new instance already holds 0 and the
        ' setter's guard skips equal values. Any other id is reported once.
        Dim newDriver As New Driver
        newDriver.Id = id

        Return newDriver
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
            ' The guard avoids reporting an unchanged key, which Entity Framework refuses on a
            ' tracked entity.
            If (Me._Id <> value) Then
                Me.ReportPropertyChanging("Id")
                Me._Id = value
                Me.ReportPropertyChanged("Id")
            End If
        End Set
    End Property
    Private _Id As Integer

    #End Region

    Private Property LightSwitchApplication_Driver_DetailsClass_IImplementation_Id() As Integer Implements LightSwitchApplication.Driver.DetailsClass.IImplementation.Id
        Get
            Return Id
        End Get
        Set(ByVal value As Integer)
            Id = value
        End Set
    End Property
    ''' <summary>
    ''' Remains Nothing until Initialize; Host returns it as is, and OnPropertyChanged checks it.
    ''' </summary>
    Private __host As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost
    Private ReadOnly Property Host() As Global.Microsoft.LightSwitch.Internal.IEntityImplementationHost Implements Global.Microsoft.LightSwitch.Internal.IEntityImplementation.Host
        Get
            Return __host
        End Get
    End Property

    Private Sub Initialize(ByVal host As Microsoft.LightSwitch.Internal.IEntityImplementationHost) Implements Microsoft.LightSwitch.Internal.IEntityImplementation.Initialize
        __host = host
    End Sub

    ''' <summary>
    ''' The only source of host notifications in this class. Setting Id to a new value gives the
    ''' host exactly one notification, named Id.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal propertyName As String)
        MyBase.OnPropertyChanged(propertyName)
        If Not (__host Is Nothing) Then
            __host.RaisePropertyChanged(propertyName)
        End If
    End Sub

End Class

#End Region
End Namespace
