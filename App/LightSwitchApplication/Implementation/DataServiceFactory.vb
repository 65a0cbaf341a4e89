' This shared MEF factory builds data services and their implementations. Requests for the
' ApplicationData type get this application's own classes, and every other type falls through to
' the base factory. The two overrides follow the same pattern, so a type added as a branch in one
' needs a matching branch in the other.
Imports System
Imports System.ComponentModel.Composition
Imports System.ServiceModel.DomainServices
Imports System.ServiceModel.DomainServices.EntityFramework
Imports System.ServiceModel.DomainServices.Server
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Internal
Imports Microsoft.LightSwitch.Model
Imports Microsoft.LightSwitch.Server

Imports ApplicationData

Namespace LightSwitchApplication.Implementation

<Export(GetType(IDataServiceFactory))>
<PartCreationPolicy(CreationPolicy.Shared)>
<System.Diagnostics.DebuggerNonUserCodeAttribute()>
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Public Class DataServiceFactory
    Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceFactory

    Protected Overrides Function CreateDataService(ByVal dataServiceType As System.Type) As Microsoft.LightSwitch.IDataService
        ' Only an exact type match is caught here, so a subclass of ApplicationData goes to the
        ' base factory.
        If dataServiceType.Equals(GetType(ApplicationData)) Then
            Return New ApplicationDataService
        Else
            Return MyBase.CreateDataService(dataServiceType)
        End If
    End Function
    Protected Overrides Function CreateDataServiceImplementation(Of TDataService As Microsoft.LightSwitch.IDataService)(ByVal dataService As TDataService) As Microsoft.LightSwitch.Internal.IDataServiceImplementation
        If GetType(TDataService).Equals(GetType(ApplicationData)) Then
            ' DirectCast throws at runtime, rather than yielding Nothing, if the service cannot be
            ' converted to IDataService.
            Return New ApplicationDataServiceImplementation(DirectCast(dataService, IDataService))
        Else
            Return MyBase.CreateDataServiceImplementation(dataService)
        End If
    End Function
End Class
End Namespace
