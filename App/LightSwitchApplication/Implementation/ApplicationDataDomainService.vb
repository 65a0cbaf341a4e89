' Serves the application's data to remote clients as a WCF RIA Services domain service whose
' storage is the Entity Framework ObjectContext type named in the generic base class. Each entity
' type gets an Insert, an Update and a Delete method, and all three only put the incoming entity
' into the right tracking state on ObjectContext; none of them writes to the database or saves the
' context. Each query method forwards a query name, the client's frameworkOperators string and its
' typed parameters to the inherited GetQuery. Several queries pass the same arguments, so the name
' string is what tells them apart. Two invoke operations pass an entity-set name or an operation
' name to base methods and return their answers. CreateDataService supplies the data service
' object the base class asks for.
Imports System.ServiceModel.DomainServices.EntityFramework
Imports System.ServiceModel.DomainServices.Hosting
Imports System.ServiceModel.DomainServices.Server

Namespace LightSwitchApplication.Implementation
''' <summary>
''' GeneratedCode marks the class as tool output, and DebuggerNonUserCode makes the debugger step
''' over its members. EnableClientAccess is what lets RIA Services expose the public methods below
''' to clients.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
<DebuggerNonUserCode>
<EnableClientAccess>
Public Class ApplicationDataDomainService
    Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DomainService(Of Global.ApplicationData.Implementation.ApplicationDataObjectContext)


#Region "Domain Service InsertDeleteUpdate custom code for Source"
    ''' <summary>
    ''' RIA Services routes each added Source in a submitted change set here by the Insert prefix
    ''' and the parameter type. The method decides, from EntityState alone, whether the context
    ''' already knows the object.
    ''' </summary>
    Public Sub InsertSource(entity As Global.ApplicationData.Implementation.Source)
        ' A state other than Detached means the context already tracks this object, for example
        ' because it came in attached to a related entity. Calling AddObject would then try to
        ' start tracking an object that is already tracked.
        If (entity.EntityState <> EntityState.Detached) Then
            ' Switching the existing entry to Added keeps the one tracked instance and makes the
            ' next save issue an insert for it instead of an update.
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            ' A detached Source is new to the context, and AddObject starts tracking it in state
            ' Added in one step.
            Me.ObjectContext.Sources.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' The client sends current values, and ChangeSet.GetOriginal returns the values it held before
    ''' editing, or Nothing if the client sent no original.
    ''' </summary>
    Public Sub UpdateSource(currentEntity As Global.ApplicationData.Implementation.Source)
        ' AttachAsModified attaches currentEntity and compares it with the original, so only
        ' properties whose values differ are flagged for the update. With no original, the whole
        ' entity is treated as modified.
        Me.ObjectContext.Sources.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' An entity has to be tracked by the context before it can be marked deleted, so this method
    ''' first makes sure the context knows it.
    ''' </summary>
    Public Sub DeleteSource(entity As Global.ApplicationData.Implementation.Source)
        ' An entity the context already tracks keeps its current state and goes straight to
        ' DeleteEntity. Only a detached one is attached first.
        If (entity.EntityState = EntityState.Detached) Then
            ' Attach starts tracking the entity as Unchanged by its key values, so the deletion is
            ' recorded against the existing row.
            Me.ObjectContext.Sources.Attach(entity)
        End If

        ' DeleteEntity is inherited. By this point the entity is tracked, whichever branch above
        ' was taken.
        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for Destination"
    ''' <summary>
    ''' Follows the same insert logic as InsertSource but targets the Destinations set. The set and
    ''' the entity type are the only differences between these blocks.
    ''' </summary>
    Public Sub InsertDestination(entity As Global.ApplicationData.Implementation.Destination)
        ' Example: a Destination already tracked as Unchanged takes this branch and becomes Added,
        ' while a brand-new detached one falls through to AddObject.
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.Destinations.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors UpdateSource. The original from the change set decides which Destination columns the
    ''' update touches.
    ''' </summary>
    Public Sub UpdateDestination(currentEntity As Global.ApplicationData.Implementation.Destination)
        Me.ObjectContext.Destinations.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    Public Sub DeleteDestination(entity As Global.ApplicationData.Implementation.Destination)
        ' Attaching only detached entities avoids re-attaching one the context already tracks.
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.Destinations.Attach(entity)
        End If

        ' Runs after the optional Attach, so DeleteEntity receives a tracked Destination.
        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for CityList"
    ''' <summary>
    ''' Follows the InsertSource pattern for the CityLists set.
    ''' </summary>
    Public Sub InsertCityList(entity As Global.ApplicationData.Implementation.CityList)
        If (entity.EntityState <> EntityState.Detached) Then
            ' The tracked CityList is re-marked as Added rather than added a second time.
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.CityLists.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same update path as the other sets. A CityList with no original in the change set
    ''' is updated in full.
    ''' </summary>
    Public Sub UpdateCityList(currentEntity As Global.ApplicationData.Implementation.CityList)
        Me.ObjectContext.CityLists.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    Public Sub DeleteCityList(entity As Global.ApplicationData.Implementation.CityList)
        ' Follows the DeleteSource pattern: a CityList is attached first only when it is detached.
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.CityLists.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for StateList"
    ''' <summary>
    ''' Follows the InsertSource pattern for StateLists: the existing entry is re-marked as Added,
    ''' or a detached entity is added.
    ''' </summary>
    Public Sub InsertStateList(entity As Global.ApplicationData.Implementation.StateList)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.StateLists.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the StateList as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateStateList(currentEntity As Global.ApplicationData.Implementation.StateList)
        Me.ObjectContext.StateLists.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Uses the same attach-then-delete order as the other Delete methods. Swapping the two steps
    ''' would hand DeleteEntity an untracked entity.
    ''' </summary>
    Public Sub DeleteStateList(entity As Global.ApplicationData.Implementation.StateList)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.StateLists.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for TruckOwner"
    ''' <summary>
    ''' Follows the InsertSource pattern for TruckOwners.
    ''' </summary>
    Public Sub InsertTruckOwner(entity As Global.ApplicationData.Implementation.TruckOwner)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.TruckOwners.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the TruckOwner as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateTruckOwner(currentEntity As Global.ApplicationData.Implementation.TruckOwner)
        Me.ObjectContext.TruckOwners.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for TruckOwners.
    ''' </summary>
    Public Sub DeleteTruckOwner(entity As Global.ApplicationData.Implementation.TruckOwner)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.TruckOwners.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for Carrier"
    ''' <summary>
    ''' Follows the InsertSource pattern for Carriers.
    ''' </summary>
    Public Sub InsertCarrier(entity As Global.ApplicationData.Implementation.Carrier)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.Carriers.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the Carrier as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateCarrier(currentEntity As Global.ApplicationData.Implementation.Carrier)
        Me.ObjectContext.Carriers.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for Carriers.
    ''' </summary>
    Public Sub DeleteCarrier(entity As Global.ApplicationData.Implementation.Carrier)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.Carriers.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for Driver"
    ''' <summary>
    ''' Follows the InsertSource pattern for Drivers.
    ''' </summary>
    Public Sub InsertDriver(entity As Global.ApplicationData.Implementation.Driver)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.Drivers.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the Driver as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateDriver(currentEntity As Global.ApplicationData.Implementation.Driver)
        Me.ObjectContext.Drivers.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for Drivers.
    ''' </summary>
    Public Sub DeleteDriver(entity As Global.ApplicationData.Implementation.Driver)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.Drivers.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for Product"
    ''' <summary>
    ''' Follows the InsertSource pattern for Products.
    ''' </summary>
    Public Sub InsertProduct(entity As Global.ApplicationData.Implementation.Product)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.Products.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the Product as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateProduct(currentEntity As Global.ApplicationData.Implementation.Product)
        Me.ObjectContext.Products.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for Products.
    ''' </summary>
    Public Sub DeleteProduct(entity As Global.ApplicationData.Implementation.Product)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.Products.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for OrderHeader"
    ''' <summary>
    ''' Follows the InsertSource pattern for OrderHeaders.
    ''' </summary>
    Public Sub InsertOrderHeader(entity As Global.ApplicationData.Implementation.OrderHeader)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.OrderHeaders.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the OrderHeader as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateOrderHeader(currentEntity As Global.ApplicationData.Implementation.OrderHeader)
        Me.ObjectContext.OrderHeaders.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for OrderHeaders.
    ''' </summary>
    Public Sub DeleteOrderHeader(entity As Global.ApplicationData.Implementation.OrderHeader)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.OrderHeaders.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for PaymentDetail"
    ''' <summary>
    ''' Follows the InsertSource pattern for PaymentDetails.
    ''' </summary>
    Public Sub InsertPaymentDetail(entity As Global.ApplicationData.Implementation.PaymentDetail)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.PaymentDetails.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the PaymentDetail as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdatePaymentDetail(currentEntity As Global.ApplicationData.Implementation.PaymentDetail)
        Me.ObjectContext.PaymentDetails.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for PaymentDetails.
    ''' </summary>
    Public Sub DeletePaymentDetail(entity As Global.ApplicationData.Implementation.PaymentDetail)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.PaymentDetails.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for InvoiceHeader"
    ''' <summary>
    ''' Follows the InsertSource pattern for InvoiceHeaders.
    ''' </summary>
    Public Sub InsertInvoiceHeader(entity As Global.ApplicationData.Implementation.InvoiceHeader)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.InvoiceHeaders.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the InvoiceHeader as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateInvoiceHeader(currentEntity As Global.ApplicationData.Implementation.InvoiceHeader)
        Me.ObjectContext.InvoiceHeaders.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for InvoiceHeaders.
    ''' </summary>
    Public Sub DeleteInvoiceHeader(entity As Global.ApplicationData.Implementation.InvoiceHeader)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.InvoiceHeaders.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Domain Service InsertDeleteUpdate custom code for InvoiceDetail"
    ''' <summary>
    ''' Follows the InsertSource pattern for InvoiceDetails.
    ''' </summary>
    Public Sub InsertInvoiceDetail(entity As Global.ApplicationData.Implementation.InvoiceDetail)
        If (entity.EntityState <> EntityState.Detached) Then
            Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
        Else
            Me.ObjectContext.InvoiceDetails.AddObject(entity)
        End If
    End Sub

    ''' <summary>
    ''' Attaches the InvoiceDetail as modified against its original from the change set.
    ''' </summary>
    Public Sub UpdateInvoiceDetail(currentEntity As Global.ApplicationData.Implementation.InvoiceDetail)
        Me.ObjectContext.InvoiceDetails.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
    End Sub

    ''' <summary>
    ''' Follows the DeleteSource pattern for InvoiceDetails.
    ''' </summary>
    Public Sub DeleteInvoiceDetail(entity As Global.ApplicationData.Implementation.InvoiceDetail)
        If (entity.EntityState = EntityState.Detached) Then
            Me.ObjectContext.InvoiceDetails.Attach(entity)
        End If

        Me.DeleteEntity(entity)
    End Sub
#End Region

#Region "Query Source_Single can be invoked from the client"
    ''' <summary>
    ''' Sources_Single and Sources_SingleOrDefault forward identical arguments and differ only in
    ''' the name string, so that string alone decides which query the base runs. Id is nullable and
    ''' is passed on unchanged, Nothing included.
    ''' </summary>
    Public Function Sources_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Source)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Source_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Same as Sources_Single apart from the query name string. Changing the string here changes
    ''' which query runs, even though the signature stays the same.
    ''' </summary>
    Public Function Sources_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Source)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Source_All can be invoked from the client"
    ''' <summary>
    ''' Takes no key. frameworkOperators is passed through untouched, and this method never reads
    ''' it.
    ''' </summary>
    Public Function Sources_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.Source)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_All", frameworkOperators)
    End Function
#End Region

#Region "Query Destination_Single can be invoked from the client"
    ''' <summary>
    ''' Destinations_Single has the same shape as Sources_Single, typed for Destination.
    ''' </summary>
    Public Function Destinations_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Destination_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from Destinations_Single only in the name string it passes.
    ''' </summary>
    Public Function Destinations_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Destination_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators, so any narrowing of the Destination result is left to the
    ''' query and the base.
    ''' </summary>
    Public Function Destinations_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_All", frameworkOperators)
    End Function
#End Region

#Region "Query CityList_Single can be invoked from the client"
    ''' <summary>
    ''' CityLists_Single forwards a nullable Id unchanged for the CityList type.
    ''' </summary>
    Public Function CityLists_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query CityList_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from CityLists_Single only in the query name string.
    ''' </summary>
    Public Function CityLists_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query CityList_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators and the name of the all-rows CityList query.
    ''' </summary>
    Public Function CityLists_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_All", frameworkOperators)
    End Function
#End Region

#Region "Query StateList_Single can be invoked from the client"
    ''' <summary>
    ''' StateLists_Single forwards a nullable Id unchanged for the StateList type.
    ''' </summary>
    Public Function StateLists_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query StateList_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from StateLists_Single only in the query name string.
    ''' </summary>
    Public Function StateLists_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query StateList_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the StateList all-rows query.
    ''' </summary>
    Public Function StateLists_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_All", frameworkOperators)
    End Function
#End Region

#Region "Query TruckOwner_Single can be invoked from the client"
    ''' <summary>
    ''' TruckOwners_Single forwards a nullable Id unchanged for the TruckOwner type.
    ''' </summary>
    Public Function TruckOwners_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query TruckOwner_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from TruckOwners_Single only in the query name string.
    ''' </summary>
    Public Function TruckOwners_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query TruckOwner_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the TruckOwner all-rows query.
    ''' </summary>
    Public Function TruckOwners_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_All", frameworkOperators)
    End Function
#End Region

#Region "Query Carrier_Single can be invoked from the client"
    ''' <summary>
    ''' Carriers_Single forwards a nullable Id unchanged for the Carrier type.
    ''' </summary>
    Public Function Carriers_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Carrier_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from Carriers_Single only in the query name string.
    ''' </summary>
    Public Function Carriers_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Carrier_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the Carrier all-rows query.
    ''' </summary>
    Public Function Carriers_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All", frameworkOperators)
    End Function
#End Region

#Region "Query Driver_Single can be invoked from the client"
    ''' <summary>
    ''' Drivers_Single forwards a nullable Id unchanged for the Driver type.
    ''' </summary>
    Public Function Drivers_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Driver)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Driver)("Drivers_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Driver_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from Drivers_Single only in the query name string.
    ''' </summary>
    Public Function Drivers_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Driver)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Driver)("Drivers_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Driver_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the Driver all-rows query.
    ''' </summary>
    Public Function Drivers_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.Driver)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Driver)("Drivers_All", frameworkOperators)
    End Function
#End Region

#Region "Query Product_Single can be invoked from the client"
    ''' <summary>
    ''' Products_Single forwards a nullable Id unchanged for the Product type.
    ''' </summary>
    Public Function Products_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Product)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Product_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from Products_Single only in the query name string.
    ''' </summary>
    Public Function Products_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Product)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query Product_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the Product all-rows query.
    ''' </summary>
    Public Function Products_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.Product)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All", frameworkOperators)
    End Function
#End Region

#Region "Query OrderHeader_Single can be invoked from the client"
    ''' <summary>
    ''' OrderHeaders_Single forwards a nullable Id unchanged for the OrderHeader type.
    ''' </summary>
    Public Function OrderHeaders_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query OrderHeader_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from OrderHeaders_Single only in the query name string.
    ''' </summary>
    Public Function OrderHeaders_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query OrderHeader_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the OrderHeader all-rows query.
    ''' </summary>
    Public Function OrderHeaders_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All", frameworkOperators)
    End Function
#End Region

#Region "Query PaymentDetail_Single can be invoked from the client"
    ''' <summary>
    ''' PaymentDetails_Single forwards a nullable Id unchanged for the PaymentDetail type.
    ''' </summary>
    Public Function PaymentDetails_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("PaymentDetails_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query PaymentDetail_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from PaymentDetails_Single only in the query name string.
    ''' </summary>
    Public Function PaymentDetails_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("PaymentDetails_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query PaymentDetail_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the PaymentDetail all-rows query.
    ''' </summary>
    Public Function PaymentDetails_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("PaymentDetails_All", frameworkOperators)
    End Function
#End Region

#Region "Query CitybyState can be invoked from the client"
    ''' <summary>
    ''' Returns CityList rows. The nullable StateListId goes to the CitybyState query exactly as
    ''' received, so a Nothing from the client reaches the query as Nothing.
    ''' </summary>
    Public Function CitybyState(frameworkOperators As String, StateListId As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CitybyState", frameworkOperators, StateListId)
    End Function
#End Region

#Region "Query SearchSource can be invoked from the client"
    ''' <summary>
    ''' The three String criteria are passed positionally after frameworkOperators in the order
    ''' SourceCompany, City, State. Because all three have the same type, swapping two of them here
    ''' would still compile but send each value to the wrong query parameter.
    ''' </summary>
    Public Function SearchSource(frameworkOperators As String, SourceCompany As String, City As String, State As String) As IQueryable(Of Global.ApplicationData.Implementation.Source)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("SearchSource", frameworkOperators, SourceCompany, City, State)
    End Function
#End Region

#Region "Query SearchDestination can be invoked from the client"
    ''' <summary>
    ''' Has the same positional order as SearchSource, with DestinationCompany first. All three
    ''' criteria are String, so a wrong order would go unnoticed by the compiler.
    ''' </summary>
    Public Function SearchDestination(frameworkOperators As String, DestinationCompany As String, City As String, State As String) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("SearchDestination", frameworkOperators, DestinationCompany, City, State)
    End Function
#End Region

#Region "Query SearchCarrier can be invoked from the client"
    ''' <summary>
    ''' Passes RegistrationNumber before FirstName. Both are String, so their order here must match
    ''' the SearchCarrier query's parameter order.
    ''' </summary>
    Public Function SearchCarrier(frameworkOperators As String, RegistrationNumber As String, FirstName As String) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("SearchCarrier", frameworkOperators, RegistrationNumber, FirstName)
    End Function
#End Region

#Region "Query SearchTruckOwner can be invoked from the client"
    ''' <summary>
    ''' FirstName and LastName are both String and are passed in that order. Exchanging them would
    ''' compile but search each name in the other field.
    ''' </summary>
    Public Function SearchTruckOwner(frameworkOperators As String, FirstName As String, LastName As String) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("SearchTruckOwner", frameworkOperators, FirstName, LastName)
    End Function
#End Region

#Region "Query SearchOrder can be invoked from the client"
    ''' <summary>
    ''' Passes seven criteria in the order two nullable dates, then five strings. OrderDateFrom
    ''' comes before OrderDateTo, so exchanging them would compile and silently reverse the range. A
    ''' date left as Nothing is forwarded as Nothing.
    ''' </summary>
    Public Function SearchOrder(frameworkOperators As String, OrderDateFrom As Date?, OrderDateTo As Date?, SourceCompany As String, DestinationCompany As String, RegistrationNumber As String, FirstName As String, LastName As String) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("SearchOrder", frameworkOperators, OrderDateFrom, OrderDateTo, SourceCompany, DestinationCompany, RegistrationNumber, FirstName, LastName)
    End Function
#End Region

#Region "Query CarriersByOwner can be invoked from the client"
    ''' <summary>
    ''' Returns Carrier rows for the nullable OwnerId, which is forwarded unchanged to the
    ''' CarriersByOwner query.
    ''' </summary>
    Public Function CarriersByOwner(frameworkOperators As String, OwnerId As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("CarriersByOwner", frameworkOperators, OwnerId)
    End Function
#End Region

#Region "Query AllCarrier can be invoked from the client"
    ''' <summary>
    ''' Unlike Carriers_All, this takes a RegistrationNumber string and forwards it to the
    ''' AllCarrier query.
    ''' </summary>
    Public Function AllCarrier(frameworkOperators As String, RegistrationNumber As String) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("AllCarrier", frameworkOperators, RegistrationNumber)
    End Function
#End Region

#Region "Query OwnerByCarrier can be invoked from the client"
    ''' <summary>
    ''' Takes a nullable Id but returns TruckOwner rows, so the Id is forwarded to the
    ''' OwnerByCarrier query rather than used as an owner key here.
    ''' </summary>
    Public Function OwnerByCarrier(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("OwnerByCarrier", frameworkOperators, Id)
    End Function
#End Region

#Region "Query StateByCity can be invoked from the client"
    ''' <summary>
    ''' Id is passed as given, including Nothing. The named query matches it against the state's
    ''' own Id, not against a city.
    ''' </summary>
    Public Function StateByCity(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateByCity", frameworkOperators, Id)
    End Function
#End Region

#Region "Query InvoiceHeader_Single can be invoked from the client"
    ''' <summary>
    ''' InvoiceHeaders_Single forwards a nullable Id unchanged for the InvoiceHeader type.
    ''' </summary>
    Public Function InvoiceHeaders_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("InvoiceHeaders_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query InvoiceHeader_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from InvoiceHeaders_Single only in the query name string.
    ''' </summary>
    Public Function InvoiceHeaders_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("InvoiceHeaders_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query InvoiceHeader_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the InvoiceHeader all-rows query.
    ''' </summary>
    Public Function InvoiceHeaders_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("InvoiceHeaders_All", frameworkOperators)
    End Function
#End Region

#Region "Query InvoiceDetail_Single can be invoked from the client"
    ''' <summary>
    ''' InvoiceDetails_Single forwards a nullable Id unchanged for the InvoiceDetail type.
    ''' </summary>
    Public Function InvoiceDetails_Single(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("InvoiceDetails_Single", frameworkOperators, Id)
    End Function
#End Region

#Region "Query InvoiceDetail_SingleOrDefault can be invoked from the client"
    ''' <summary>
    ''' Differs from InvoiceDetails_Single only in the query name string.
    ''' </summary>
    Public Function InvoiceDetails_SingleOrDefault(frameworkOperators As String, Id As Integer?) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("InvoiceDetails_SingleOrDefault", frameworkOperators, Id)
    End Function
#End Region

#Region "Query InvoiceDetail_All can be invoked from the client"
    ''' <summary>
    ''' Forwards only frameworkOperators for the InvoiceDetail all-rows query.
    ''' </summary>
    Public Function InvoiceDetails_All(frameworkOperators As String) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
        Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("InvoiceDetails_All", frameworkOperators)
    End Function
#End Region

    ''' <summary>
    ''' Invoke with HasSideEffects False marks this as a RIA invoke operation that changes no server
    ''' state, which allows the client to send it as a GET request.
    ''' </summary>
    <Invoke(HasSideEffects:=False)>
    Public Function __GetEntitySetCanInformation(entitySetName As String) As Integer
        ' Passes entitySetName straight to the base and returns the base's Integer unchanged.
        ' Nothing here checks the name or interprets the result.
        Return MyBase.GetEntitySetCanInformation(entitySetName)
    End Function

    ''' <summary>
    ''' Is an invoke operation like the one above, but it takes one operation name and returns a
    ''' Boolean.
    ''' </summary>
    <Invoke(HasSideEffects:=False)>
    Public Function __CanExecuteOperation(operationName As String) As Boolean
        ' The base method alone decides the answer, and this wrapper only makes it callable from
        ' the client.
        Return MyBase.CanExecuteOperation(operationName)
    End Function

    ''' <summary>
    ''' Overrides the base class's hook for its data service. Each call builds a new DataWorkspace,
    ''' so no workspace is cached or shared between calls in this class.
    ''' </summary>
    Protected Overrides Function CreateDataService() As Microsoft.LightSwitch.IDataService
        Return New DataWorkspace().ApplicationData
    End Function
End Class
End Namespace
