' Serves the ApplicationData entity sets on the server as IQueryable queries over an Entity
' Framework object context. Each entity set has an _All query that reads the whole set by its
' bracketed set name. The _Single, _SingleOrDefault and search queries start from an _All query
' fetched by name through GetQuery and add Where or OrderBy clauses on top, so the database is not
' queried until a caller enumerates the result. Most optional filters follow one pattern: a
' Nothing argument turns its condition off, and a given value must match exactly. The protected
' overrides at the end supply the object context and build entity instances by type for the base
' class.
Imports Microsoft.LightSwitch

Namespace LightSwitchApplication.Implementation

    ''' <summary>
    ''' Server-side service class for exposing the 'ApplicationData' shared model.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCode>
    Public Class ApplicationDataServiceImplementation : Inherits Global.Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceImplementation(Of Global.ApplicationData.Implementation.ApplicationDataObjectContext)
    
        ''' <summary>
        ''' Passes the data service to the base class. This class has no fields, so every query
        ''' relies on the base for GetQuery, CreateQuery and the object context.
        ''' </summary>
        Public Sub New(ByVal dataService As IDataService)
            MyBase.New(dataService)
        End Sub
        
        ''' <summary>
        ''' Returns a query, not an entity: it keeps the Sources_All rows whose Id equals the
        ''' argument. A Nothing Id fails the HasValue test for every row, so the result is empty
        ''' rather than all sources. For example, Id 5 yields the source with Id 5, and Id Nothing
        ''' yields no rows.
        ''' </summary>
        Public Function Sources_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Source)
            ' The base query is named by the string "Sources_All" rather than by calling the
            ' method, so the string and the method name have to stay equal. HasValue is tested
            ' first, so AndAlso skips the Nullable comparison when there is no Id.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_All").Where(Function(s) Id.HasValue AndAlso (s.Id = Id))
        End Function
        
        ''' <summary>
        ''' Builds the same filtered query as Sources_Single, including the empty result for a
        ''' Nothing Id.
        ''' </summary>
        Public Function Sources_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Source)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_All").Where(Function(s) Id.HasValue AndAlso (s.Id = Id))
        End Function
        
        ''' <summary>
        ''' Reads the whole Sources set. The bracketed name passed to CreateQuery is the entity set
        ''' name in the object context. AsQueryable exposes the result as IQueryable so the other
        ''' Source queries can compose onto it by the name "Sources_All".
        ''' </summary>
        Public Function Sources_All() As IQueryable(Of Global.ApplicationData.Implementation.Source)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.Source)("[Sources]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Same Id filter as the Source queries, over Destinations_All: a value keeps the matching
        ''' destination, and Nothing keeps none.
        ''' </summary>
        Public Function Destinations_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_All").Where(Function(d) Id.HasValue AndAlso (d.Id = Id))
        End Function
        
        ''' <summary>
        ''' Identical in body to Destinations_Single.
        ''' </summary>
        Public Function Destinations_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_All").Where(Function(d) Id.HasValue AndAlso (d.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for every Destination filter in this class, including SearchDestination.
        ''' </summary>
        Public Function Destinations_All() As IQueryable(Of Global.ApplicationData.Implementation.Destination)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.Destination)("[Destinations]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Filters CityLists_All by Id. Compare CitybyState, which starts from the same base query
        ''' but treats a Nothing argument as no filter at all.
        ''' </summary>
        Public Function CityLists_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function
        
        Public Function CityLists_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for CityList; both CityLists_Single and CitybyState build on it by name.
        ''' </summary>
        Public Function CityLists_All() As IQueryable(Of Global.ApplicationData.Implementation.CityList)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.CityList)("[CityLists]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over StateLists_All; a Nothing Id gives an empty query.
        ''' </summary>
        Public Function StateLists_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_All").Where(Function(s) Id.HasValue AndAlso (s.Id = Id))
        End Function
        
        Public Function StateLists_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_All").Where(Function(s) Id.HasValue AndAlso (s.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for StateList, also used by StateByCity.
        ''' </summary>
        Public Function StateLists_All() As IQueryable(Of Global.ApplicationData.Implementation.StateList)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.StateList)("[StateLists]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over TruckOwners_All; the same empty-on-Nothing rule applies.
        ''' </summary>
        Public Function TruckOwners_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_All").Where(Function(t) Id.HasValue AndAlso (t.Id = Id))
        End Function
        
        Public Function TruckOwners_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_All").Where(Function(t) Id.HasValue AndAlso (t.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for TruckOwner, shared by SearchTruckOwner and OwnerByCarrier.
        ''' </summary>
        Public Function TruckOwners_All() As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.TruckOwner)("[TruckOwners]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over Carriers_All; a Nothing Id gives no carriers, unlike CarriersByOwner.
        ''' </summary>
        Public Function Carriers_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function
        
        Public Function Carriers_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All").Where(Function(c) Id.HasValue AndAlso (c.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for Carrier, shared by SearchCarrier, CarriersByOwner and AllCarrier.
        ''' </summary>
        Public Function Carriers_All() As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.Carrier)("[Carriers]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over Drivers_All, with the same empty result for Nothing.
        ''' </summary>
        Public Function Drivers_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Driver)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Driver)("Drivers_All").Where(Function(d) Id.HasValue AndAlso (d.Id = Id))
        End Function
        
        Public Function Drivers_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Driver)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Driver)("Drivers_All").Where(Function(d) Id.HasValue AndAlso (d.Id = Id))
        End Function
        
        Public Function Drivers_All() As IQueryable(Of Global.ApplicationData.Implementation.Driver)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.Driver)("[Drivers]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over Products_All, with the same empty result for Nothing.
        ''' </summary>
        Public Function Products_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All").Where(Function(p) Id.HasValue AndAlso (p.Id = Id))
        End Function
        
        Public Function Products_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All").Where(Function(p) Id.HasValue AndAlso (p.Id = Id))
        End Function
        
        Public Function Products_All() As IQueryable(Of Global.ApplicationData.Implementation.Product)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.Product)("[Products]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over OrderHeaders_All. SearchOrder starts from the same base query.
        ''' </summary>
        Public Function OrderHeaders_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o) Id.HasValue AndAlso (o.Id = Id))
        End Function
        
        Public Function OrderHeaders_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o) Id.HasValue AndAlso (o.Id = Id))
        End Function
        
        Public Function OrderHeaders_All() As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.OrderHeader)("[OrderHeaders]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over PaymentDetails_All, with the same empty result for Nothing.
        ''' </summary>
        Public Function PaymentDetails_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("PaymentDetails_All").Where(Function(p) Id.HasValue AndAlso (p.Id = Id))
        End Function
        
        Public Function PaymentDetails_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("PaymentDetails_All").Where(Function(p) Id.HasValue AndAlso (p.Id = Id))
        End Function
        
        Public Function PaymentDetails_All() As IQueryable(Of Global.ApplicationData.Implementation.PaymentDetail)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.PaymentDetail)("[PaymentDetails]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Follows the opposite Nothing rule from the _Single queries. With no StateListId the
        ''' condition is true for every row, so all cities are returned. With a value, say 4, only
        ''' cities whose StateList navigation has Id 4 remain.
        ''' </summary>
        Public Function CitybyState(ByVal StateListId As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.CityList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.CityList)("CityLists_All").Where(Function(c) _
                (Not StateListId.HasValue OrElse (c.StateList.Id = StateListId)))
        End Function
        
        ''' <summary>
        ''' Each argument is an optional exact-match filter, and the three are joined with AndAlso,
        ''' so a row must pass every one that is supplied. For example, SearchSource(Nothing, "X",
        ''' Nothing) ignores company and state and keeps sources whose CityList.City equals X.
        ''' Passing Nothing for all three returns every source. CompareTo(...) = 0 tests for
        ''' equality, so partial text does not match.
        ''' </summary>
        Public Function SearchSource(ByVal SourceCompany As String, ByVal City As String, ByVal State As String) As IQueryable(Of Global.ApplicationData.Implementation.Source)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Source)("Sources_All").Where(Function(s) _
                        ((SourceCompany Is Nothing) OrElse (s.SourceCompany.CompareTo(SourceCompany) = 0)) AndAlso _
                        ((City Is Nothing) OrElse (s.CityList.City.CompareTo(City) = 0)) AndAlso _
                        ((State Is Nothing) OrElse (s.StateList.State.CompareTo(State) = 0)))
        End Function
        
        ''' <summary>
        ''' Uses the same filter scheme as SearchSource, but the city is reached through the
        ''' Destination navigation named CityLists, while Source uses CityList.
        ''' </summary>
        Public Function SearchDestination(ByVal DestinationCompany As String, ByVal City As String, ByVal State As String) As IQueryable(Of Global.ApplicationData.Implementation.Destination)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Destination)("Destinations_All").Where(Function(d) _
                        ((DestinationCompany Is Nothing) OrElse (d.DestinationCompany.CompareTo(DestinationCompany) = 0)) AndAlso _
                        ((City Is Nothing) OrElse (d.CityLists.City.CompareTo(City) = 0)) AndAlso _
                        ((State Is Nothing) OrElse (d.StateList.State.CompareTo(State) = 0)))
        End Function
        
        ''' <summary>
        ''' Matches RegistrationNumber on the carrier itself, but FirstName on the linked
        ''' TruckOwner. The filtered rows are then sorted ascending by RegistrationNumber, so with
        ''' both arguments Nothing the query lists every carrier in that order.
        ''' </summary>
        Public Function SearchCarrier(ByVal RegistrationNumber As String, ByVal FirstName As String) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All").Where(Function(c) _
                        ((RegistrationNumber Is Nothing) OrElse (c.RegistrationNumber.CompareTo(RegistrationNumber) = 0)) AndAlso _
                        ((FirstName Is Nothing) OrElse (c.TruckOwner.FirstName.CompareTo(FirstName) = 0))).OrderBy(Function(c) _
                        c.RegistrationNumber)
        End Function
        
        ''' <summary>
        ''' Both names must match exactly when given. SearchTruckOwner("A", Nothing) keeps every
        ''' owner whose FirstName is A, whatever the last name.
        ''' </summary>
        Public Function SearchTruckOwner(ByVal FirstName As String, ByVal LastName As String) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_All").Where(Function(t) _
                        ((FirstName Is Nothing) OrElse (t.FirstName.CompareTo(FirstName) = 0)) AndAlso _
                        ((LastName Is Nothing) OrElse (t.LastName.CompareTo(LastName) = 0)))
        End Function
        
        ''' <summary>
        ''' Each of OrderDateFrom and OrderDateTo bounds the date range when it has a value, so a
        ''' From date alone keeps the orders on or after it; a Nothing date skips its bound. Both
        ''' ends are inclusive. If OrderDate carries a time of day, a To value at midnight leaves
        ''' out later orders on that day.
        ''' </summary>
        Public Function SearchOrder(ByVal OrderDateFrom As Nullable(Of Date), ByVal OrderDateTo As Nullable(Of Date), ByVal SourceCompany As String, ByVal DestinationCompany As String, ByVal RegistrationNumber As String, ByVal FirstName As String, ByVal LastName As String) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)
            ' Besides the date bounds, the string filters reach into four related records:
            ' Source.SourceCompany, Destination.DestinationCompany, Carrier.RegistrationNumber and
            ' the TruckOwner first and last names. All seven conditions are joined by AndAlso, so
            ' an order must pass every supplied one. With every argument Nothing, all orders are
            ' returned.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All").Where(Function(o) _
                        (Not OrderDateFrom.HasValue OrElse (o.OrderDate >= OrderDateFrom)) AndAlso _
                        (Not OrderDateTo.HasValue OrElse (o.OrderDate <= OrderDateTo)) AndAlso _
                        ((SourceCompany Is Nothing) OrElse (o.Source.SourceCompany.CompareTo(SourceCompany) = 0)) AndAlso _
                        ((DestinationCompany Is Nothing) OrElse (o.Destination.DestinationCompany.CompareTo(DestinationCompany) = 0)) AndAlso _
                        ((RegistrationNumber Is Nothing) OrElse (o.Carrier.RegistrationNumber.CompareTo(RegistrationNumber) = 0)) AndAlso _
                        ((FirstName Is Nothing) OrElse (o.TruckOwner.FirstName.CompareTo(FirstName) = 0)) AndAlso _
                        ((LastName Is Nothing) OrElse (o.TruckOwner.LastName.CompareTo(LastName) = 0)))
        End Function
        
        ''' <summary>
        ''' Keeps carriers whose TruckOwner has the given Id. A Nothing OwnerId lifts the filter and
        ''' returns every carrier, where Carriers_Single would return none.
        ''' </summary>
        Public Function CarriersByOwner(ByVal OwnerId As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All").Where(Function(c) _
                (Not OwnerId.HasValue OrElse (c.TruckOwner.Id = OwnerId)))
        End Function
        
        ''' <summary>
        ''' Unlike SearchCarrier, this method has no Nothing check on RegistrationNumber, so the
        ''' argument always takes part in the comparison and the query is always filtered by it.
        ''' </summary>
        Public Function AllCarrier(ByVal RegistrationNumber As String) As IQueryable(Of Global.ApplicationData.Implementation.Carrier)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Carrier)("Carriers_All").Where(Function(c) _
                c.RegistrationNumber.CompareTo(RegistrationNumber) = 0)
        End Function
        
        ''' <summary>
        ''' Compares Id with TruckOwner.Id itself, and no Carrier takes part in the filter. A
        ''' Nothing Id returns every owner, while a value keeps the owner with that Id.
        ''' </summary>
        Public Function OwnerByCarrier(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.TruckOwner)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.TruckOwner)("TruckOwners_All").Where(Function(t) _
                (Not Id.HasValue OrElse (t.Id = Id)))
        End Function
        
        ''' <summary>
        ''' Compares Id with StateList.Id itself, and no CityList takes part in the filter. A
        ''' Nothing Id returns every state.
        ''' </summary>
        Public Function StateByCity(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.StateList)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.StateList)("StateLists_All").Where(Function(s) _
                (Not Id.HasValue OrElse (s.Id = Id)))
        End Function
        
        ''' <summary>
        ''' Id filter over InvoiceHeaders_All; a Nothing Id gives an empty query.
        ''' </summary>
        Public Function InvoiceHeaders_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("InvoiceHeaders_All").Where(Function(i) Id.HasValue AndAlso (i.Id = Id))
        End Function
        
        Public Function InvoiceHeaders_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("InvoiceHeaders_All").Where(Function(i) Id.HasValue AndAlso (i.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for InvoiceHeader, reading the InvoiceHeaders set by name.
        ''' </summary>
        Public Function InvoiceHeaders_All() As IQueryable(Of Global.ApplicationData.Implementation.InvoiceHeader)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.InvoiceHeader)("[InvoiceHeaders]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Id filter over InvoiceDetails_All, with the same empty result for Nothing.
        ''' </summary>
        Public Function InvoiceDetails_Single(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("InvoiceDetails_All").Where(Function(i) Id.HasValue AndAlso (i.Id = Id))
        End Function
        
        Public Function InvoiceDetails_SingleOrDefault(ByVal Id As Nullable(Of Integer)) As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("InvoiceDetails_All").Where(Function(i) Id.HasValue AndAlso (i.Id = Id))
        End Function
        
        ''' <summary>
        ''' Base query for InvoiceDetail, reading the InvoiceDetails set by name.
        ''' </summary>
        Public Function InvoiceDetails_All() As IQueryable(Of Global.ApplicationData.Implementation.InvoiceDetail)
            Return Me.CreateQuery(Of Global.ApplicationData.Implementation.InvoiceDetail)("[InvoiceDetails]").AsQueryable()
        End Function
        
        ''' <summary>
        ''' Maps a requested Type to a new instance of the ApplicationData.Implementation entity
        ''' class with the same identity. Is compares Type objects by reference, so only the exact
        ''' listed types match, and a derived type falls through. The listed types are all distinct,
        ''' so the order of the tests does not change the result.
        ''' </summary>
        Protected Overrides Function CreateObject(ByVal type As Type) As Object
            If (type Is GetType(Global.ApplicationData.Implementation.Source)) Then
                Return New Global.ApplicationData.Implementation.Source()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.Destination)) Then
                Return New Global.ApplicationData.Implementation.Destination()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.CityList)) Then
                Return New Global.ApplicationData.Implementation.CityList()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.StateList)) Then
                Return New Global.ApplicationData.Implementation.StateList()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.TruckOwner)) Then
                Return New Global.ApplicationData.Implementation.TruckOwner()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.Carrier)) Then
                Return New Global.ApplicationData.Implementation.Carrier()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.Driver)) Then
                Return New Global.ApplicationData.Implementation.Driver()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.Product)) Then
                Return New Global.ApplicationData.Implementation.Product()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.OrderHeader)) Then
                Return New Global.ApplicationData.Implementation.OrderHeader()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.PaymentDetail)) Then
                Return New Global.ApplicationData.Implementation.PaymentDetail()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.InvoiceHeader)) Then
                Return New Global.ApplicationData.Implementation.InvoiceHeader()
            End If
            If (type Is GetType(Global.ApplicationData.Implementation.InvoiceDetail)) Then
                Return New Global.ApplicationData.Implementation.InvoiceDetail()
            End If
            ' Any type not listed above is handed to the base implementation rather than rejected
            ' here.
            Return MyBase.CreateObject(type)
        End Function
        
        Protected Overrides Function CreateObjectContext() As Global.ApplicationData.Implementation.ApplicationDataObjectContext
            Return New Global.ApplicationData.Implementation.ApplicationDataObjectContext(Me.GetEntityConnectionString("_IntrinsicData", "res://*/ApplicationData.csdl|res://*/ApplicationData.ssdl|res://*/ApplicationData.msl", "System.Data.SqlClient"))
        End Function
        
        ''' <summary>
        ''' Picks the implementation object for the entity type T. T is checked against the
        ''' unqualified names Source, Destination and so on, which Visual Basic resolves through
        ''' this namespace, its enclosing namespaces and the imports. Each branch, however, returns
        ''' the Global.ApplicationData.Implementation class of that name, which must implement
        ''' IEntityImplementation for the return to compile.
        ''' </summary>
        Protected Overrides Function CreateEntityImplementation(Of T)() As Microsoft.LightSwitch.Internal.IEntityImplementation
            If (GetType(T).Equals(GetType(Source))) Then
                Return New Global.ApplicationData.Implementation.Source()
            End If
            If (GetType(T).Equals(GetType(Destination))) Then
                Return New Global.ApplicationData.Implementation.Destination()
            End If
            If (GetType(T).Equals(GetType(CityList))) Then
                Return New Global.ApplicationData.Implementation.CityList()
            End If
            If (GetType(T).Equals(GetType(StateList))) Then
                Return New Global.ApplicationData.Implementation.StateList()
            End If
            If (GetType(T).Equals(GetType(TruckOwner))) Then
                Return New Global.ApplicationData.Implementation.TruckOwner()
            End If
            If (GetType(T).Equals(GetType(Carrier))) Then
                Return New Global.ApplicationData.Implementation.Carrier()
            End If
            If (GetType(T).Equals(GetType(Driver))) Then
                Return New Global.ApplicationData.Implementation.Driver()
            End If
            If (GetType(T).Equals(GetType(Product))) Then
                Return New Global.ApplicationData.Implementation.Product()
            End If
            If (GetType(T).Equals(GetType(OrderHeader))) Then
                Return New Global.ApplicationData.Implementation.OrderHeader()
            End If
            If (GetType(T).Equals(GetType(PaymentDetail))) Then
                Return New Global.ApplicationData.Implementation.PaymentDetail()
            End If
            If (GetType(T).Equals(GetType(InvoiceHeader))) Then
                Return New Global.ApplicationData.Implementation.InvoiceHeader()
            End If
            If (GetType(T).Equals(GetType(InvoiceDetail))) Then
                Return New Global.ApplicationData.Implementation.InvoiceDetail()
            End If
            ' Unlike CreateObject, this method does not fall back to the base class: any T not
            ' listed above gets Nothing.
            Return Nothing
        End Function
    End Class
End Namespace
