' This shared MEF part maps each entity definition type to its implementation class in
' ApplicationData.Implementation. Lookup is a chain of exact type comparisons, checked in order,
' that returns at the first match. A type not in the chain yields Nothing, so adding an entity
' needs a matching pair here.
Imports System

Namespace LightSwitchApplication.Implementation
    
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     System.ComponentModel.Composition.PartCreationPolicy(System.ComponentModel.Composition.CreationPolicy.Shared),  _
     System.ComponentModel.Composition.ExportAttribute(GetType(Microsoft.LightSwitch.Internal.ITypeMappingProvider))>  _
    Public Class __TypeMapping
        Implements Microsoft.LightSwitch.Internal.ITypeMappingProvider
        
        ''' <summary>
        ''' Type.Equals matches only the exact definition type, so a derived type or a Nothing
        ''' argument finds no match. For example, GetType(Driver) fails the first six tests and gets
        ''' the Driver implementation type on the seventh.
        ''' </summary>
        Function GetImplementationType(ByVal definitionType As Global.System.Type) As Global.System.Type Implements Microsoft.LightSwitch.Internal.ITypeMappingProvider.GetImplementationType
            If GetType(Source).Equals(definitionType) Then
                ' The Global qualifier fixes the returned type to the
                ' ApplicationData.Implementation namespace, keeping it apart from the same-named
                ' type in the test.
                Return GetType(Global.ApplicationData.Implementation.Source)
            End If
            If GetType(Destination).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Destination)
            End If
            If GetType(CityList).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.CityList)
            End If
            If GetType(StateList).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.StateList)
            End If
            If GetType(TruckOwner).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.TruckOwner)
            End If
            If GetType(Carrier).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Carrier)
            End If
            If GetType(Driver).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Driver)
            End If
            If GetType(Product).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Product)
            End If
            If GetType(OrderHeader).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.OrderHeader)
            End If
            If GetType(PaymentDetail).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.PaymentDetail)
            End If
            If GetType(InvoiceHeader).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.InvoiceHeader)
            End If
            If GetType(InvoiceDetail).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.InvoiceDetail)
            End If
            ' An unmapped type is signalled only by Nothing, with no exception raised here, so
            ' callers must check the result.
            Return Nothing
        End Function
    End Class
End Namespace
