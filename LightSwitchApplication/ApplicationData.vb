' Exposes twelve entity sets and thirty-four query operations of a data service as typed members,
' none of which holds data or query logic itself. An entity-set property passes its shared entry
' from PropertySetProperties to DataServiceDetails.GetValue. A query method takes its operation
' from the typed MethodSet, boxes its arguments into an Object array in parameter order, builds an
' invocation, casts it and runs it. Each shared entry pairs a name string with a stub that hands
' the framework the matching private field of a DetailsClass instance, so property, field, entry
' and stub must be kept in step.
Option Strict Off
Option Explicit On

''' <summary>
''' Represents the data service and its entity sets and query methods.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Public Class ApplicationData
    Inherits Global.Microsoft.LightSwitch.Framework.Base.DataService(Of ApplicationData, DetailsClass)
  
  #Region "Entity Sets"

  ''' <summary>
  ''' Each entity-set property in this region has no backing field in this class, so every Get
  ''' resolves the set again through the details layer. How the set is created or reused is decided
  ''' there, not here. Source is also the row type returned by Sources_Single,
  ''' Sources_SingleOrDefault and, as a queryable, SearchSource.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property Sources As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Source)
      Get
          ' GetValue is Shared, so it needs Me to choose whose details to read and
          ' PropertySetProperties.Sources to choose which entry. The Of Source type argument and
          ' the entry's entity type are kept identical here, as in every getter in this region.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of Source)(Me, DetailsClass.PropertySetProperties.Sources)
      End Get
  End Property

  ''' <summary>
  ''' Destination rows; the same entity type comes back from Destinations_Single,
  ''' Destinations_SingleOrDefault and, as a queryable, from SearchDestination.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property Destinations As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Destination)
      Get
          ' Reads through the Destinations entry. The entry, the Of type and the property must all
          ' name the same entity for the getter to return the right set.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of Destination)(Me, DetailsClass.PropertySetProperties.Destinations)
      End Get
  End Property

  ''' <summary>
  ''' CityList rows; CityLists_Single and CityLists_SingleOrDefault fetch one by Id, and CitybyState
  ''' returns a queryable of them for a StateListId.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property CityLists As Global.Microsoft.LightSwitch.Framework.EntitySet(Of CityList)
      Get
          ' Resolved through the CityLists entry, whose stub exposes the _CityLists field of the
          ' details object; StateByCity goes the other way and returns StateList rows for an Id.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of CityList)(Me, DetailsClass.PropertySetProperties.CityLists)
      End Get
  End Property

  ''' <summary>
  ''' StateList rows, returned singly by StateLists_Single and StateLists_SingleOrDefault and as a
  ''' queryable by StateByCity.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property StateLists As Global.Microsoft.LightSwitch.Framework.EntitySet(Of StateList)
      Get
          ' Keyed by PropertySetProperties.StateLists, which is registered under the name string
          ' "StateLists", the same text as this property's name.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of StateList)(Me, DetailsClass.PropertySetProperties.StateLists)
      End Get
  End Property

  ''' <summary>
  ''' TruckOwner rows. SearchTruckOwner and OwnerByCarrier both return queryables of this type,
  ''' while CarriersByOwner takes an owner key and returns Carrier rows instead.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property TruckOwners As Global.Microsoft.LightSwitch.Framework.EntitySet(Of TruckOwner)
      Get
          ' Reads through the TruckOwners entry exactly like the other sets; no getter in this
          ' region holds logic of its own.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of TruckOwner)(Me, DetailsClass.PropertySetProperties.TruckOwners)
      End Get
  End Property

  ''' <summary>
  ''' Carrier has more operations returning it than any other entity here: Carriers_Single,
  ''' Carriers_SingleOrDefault, SearchCarrier, CarriersByOwner and AllCarrier.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property Carriers As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Carrier)
      Get
          ' Keyed by the Carriers entry; the EntitySet(Of Carrier) returned is whatever the
          ' details layer holds for this service instance.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of Carrier)(Me, DetailsClass.PropertySetProperties.Carriers)
      End Get
  End Property

  ''' <summary>
  ''' Driver rows; in this class only the Id lookups Drivers_Single and Drivers_SingleOrDefault
  ''' return this type, and no search query does.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property Drivers As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Driver)
      Get
          ' Resolved through the Drivers entry, whose stub hands the framework the _Drivers field
          ' of the details object.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of Driver)(Me, DetailsClass.PropertySetProperties.Drivers)
      End Get
  End Property

  ''' <summary>
  ''' Product rows; like Drivers, reachable here only through the set itself and its two Id lookups.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property Products As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Product)
      Get
          ' Keyed by PropertySetProperties.Products, registered under the name "Products".
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of Product)(Me, DetailsClass.PropertySetProperties.Products)
      End Get
  End Property

  ''' <summary>
  ''' OrderHeader rows; SearchOrder, the only query here with date parameters, returns a queryable
  ''' of this type.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property OrderHeaders As Global.Microsoft.LightSwitch.Framework.EntitySet(Of OrderHeader)
      Get
          ' Reads through the OrderHeaders entry, whose stub exposes the _OrderHeaders field.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of OrderHeader)(Me, DetailsClass.PropertySetProperties.OrderHeaders)
      End Get
  End Property

  ''' <summary>
  ''' PaymentDetail rows, returned singly by PaymentDetails_Single and
  ''' PaymentDetails_SingleOrDefault.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property PaymentDetails As Global.Microsoft.LightSwitch.Framework.EntitySet(Of PaymentDetail)
      Get
          ' Keyed by the PaymentDetails entry; the property, the private field, the entry and its
          ' registered string all use the name PaymentDetails.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of PaymentDetail)(Me, DetailsClass.PropertySetProperties.PaymentDetails)
      End Get
  End Property

  ''' <summary>
  ''' InvoiceHeader rows. Its Id lookups are declared after StateByCity, so the order of query
  ''' methods in this file does not follow the order of entity sets.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property InvoiceHeaders As Global.Microsoft.LightSwitch.Framework.EntitySet(Of InvoiceHeader)
      Get
          ' Resolved through the InvoiceHeaders entry, whose stub exposes the _InvoiceHeaders
          ' field of the details object.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of InvoiceHeader)(Me, DetailsClass.PropertySetProperties.InvoiceHeaders)
      End Get
  End Property

  ''' <summary>
  ''' InvoiceDetail rows; this is the last entity set, and InvoiceDetails_Single and
  ''' InvoiceDetails_SingleOrDefault are the last query methods.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
  Public ReadOnly Property InvoiceDetails As Global.Microsoft.LightSwitch.Framework.EntitySet(Of InvoiceDetail)
      Get
          ' Adding an entity set follows this pattern: a property like this one, a Data field, a
          ' PropertySet property, an entry and a stub in DetailsClass, all sharing the one name.
          Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass).GetValue(Of InvoiceDetail)(Me, DetailsClass.PropertySetProperties.InvoiceDetails)
      End Get
  End Property

  #End Region

  #Region "Query Methods"

  ''' <summary>
  ''' Looks up one Source by Id through the operation registered as Sources_Single. None of the
  ''' query methods below contain query logic; they only marshal arguments to the matching operation
  ''' and run it. What happens when no row has the given Id is decided by that operation, since this
  ''' wrapper adds no check.
  ''' </summary>
  Public Function Sources_Single(ByVal Id As Integer?) As Source
      ' Details.Methods is the typed MethodSet declared below; its Sources_Single property fetches
      ' this service's operation for MethodSetProperties.Sources_Single.
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source) = Details.Methods.Sources_Single
      ' The operation sees only this Object array, so its element order must match the parameter
      ' order. Boxing an Integer? that holds 5 stores a boxed Integer 5, while one with no value
      ' stores Nothing rather than an empty Nullable.
      Dim args As Object() = New Object() {Id}
      ' CreateInvocation returns a general invocation. CType narrows it to one whose result is
      ' Source and throws InvalidCastException if it is of another kind. Execute's result is
      ' returned as is, so a Nothing from it reaches the caller unchanged.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Source)).Execute()
  End Function

  ''' <summary>
  ''' Same shape as Sources_Single, but bound to the Sources_SingleOrDefault operation; the two
  ''' differ only in which MethodSet property supplies the operation.
  ''' </summary>
  Public Function Sources_SingleOrDefault(ByVal Id As Integer?) As Source
      ' Pointing this at Sources_Single instead would change which registered operation runs while
      ' the signature stayed identical, so the property name here must match the method name.
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source) = Details.Methods.Sources_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      ' The result is a single Source, so this goes through CreateScalarQueryMethod and
      ' MethodInvocation of Source rather than the queryable form used by the search methods.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Source)).Execute()
  End Function

  ''' <summary>
  ''' Destination lookup by Id. For Id = 12 the array built below is {12}, and the operation
  ''' registered as Destinations_Single receives that one element.
  ''' </summary>
  Public Function Destinations_Single(ByVal Id As Integer?) As Destination
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination) = Details.Methods.Destinations_Single
      Dim args As Object() = New Object() {Id}
      ' The CType target carries Destination as its result type, matching the Of Destination on
      ' the operation fetched above.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Destination)).Execute()
  End Function

  ''' <summary>
  ''' Destination lookup through the SingleOrDefault operation, using the same one-element argument
  ''' array as Destinations_Single.
  ''' </summary>
  Public Function Destinations_SingleOrDefault(ByVal Id As Integer?) As Destination
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination) = Details.Methods.Destinations_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      ' The method returns whatever Execute returns, with no conversion or null check of its own.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Destination)).Execute()
  End Function

  ''' <summary>
  ''' CityList by Id. Passing an empty Id still builds a one-element array, {Nothing}, so the
  ''' argument count the operation sees stays at one.
  ''' </summary>
  Public Function CityLists_Single(ByVal Id As Integer?) As CityList
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList) = Details.Methods.CityLists_Single
      Dim args As Object() = New Object() {Id}
      ' Narrowed to a MethodInvocation whose result is CityList, then executed.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, CityList)).Execute()
  End Function

  ''' <summary>
  ''' CityList through CityLists_SingleOrDefault, with the same array and cast as CityLists_Single.
  ''' </summary>
  Public Function CityLists_SingleOrDefault(ByVal Id As Integer?) As CityList
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList) = Details.Methods.CityLists_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, CityList)).Execute()
  End Function

  ''' <summary>
  ''' StateList by Id via the StateLists_Single operation; the StateList type ties it to the
  ''' StateLists entity set.
  ''' </summary>
  Public Function StateLists_Single(ByVal Id As Integer?) As StateList
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList) = Details.Methods.StateLists_Single
      Dim args As Object() = New Object() {Id}
      ' The cast and the operation must name the same entity; here both use StateList.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, StateList)).Execute()
  End Function

  ''' <summary>
  ''' StateList through StateLists_SingleOrDefault, differing from StateLists_Single only in the
  ''' MethodSet property read.
  ''' </summary>
  Public Function StateLists_SingleOrDefault(ByVal Id As Integer?) As StateList
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList) = Details.Methods.StateLists_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, StateList)).Execute()
  End Function

  ''' <summary>
  ''' TruckOwner by Id via TruckOwners_Single. The queryable counterparts for this type are
  ''' SearchTruckOwner and OwnerByCarrier further down.
  ''' </summary>
  Public Function TruckOwners_Single(ByVal Id As Integer?) As TruckOwner
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner) = Details.Methods.TruckOwners_Single
      Dim args As Object() = New Object() {Id}
      ' The result is a single TruckOwner, so the scalar invocation type is used.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, TruckOwner)).Execute()
  End Function

  ''' <summary>
  ''' TruckOwner through TruckOwners_SingleOrDefault, with the same one-element array holding the
  ''' boxed Id or Nothing.
  ''' </summary>
  Public Function TruckOwners_SingleOrDefault(ByVal Id As Integer?) As TruckOwner
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner) = Details.Methods.TruckOwners_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, TruckOwner)).Execute()
  End Function

  ''' <summary>
  ''' Carrier by Id via Carriers_Single; the other operations returning Carrier are SearchCarrier,
  ''' CarriersByOwner and AllCarrier.
  ''' </summary>
  Public Function Carriers_Single(ByVal Id As Integer?) As Carrier
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier) = Details.Methods.Carriers_Single
      Dim args As Object() = New Object() {Id}
      ' CType fails with InvalidCastException if the invocation is not a MethodInvocation whose
      ' result is Carrier.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Carrier)).Execute()
  End Function

  ''' <summary>
  ''' Carrier through Carriers_SingleOrDefault, differing from Carriers_Single only in the
  ''' registered operation.
  ''' </summary>
  Public Function Carriers_SingleOrDefault(ByVal Id As Integer?) As Carrier
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier) = Details.Methods.Carriers_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Carrier)).Execute()
  End Function

  ''' <summary>
  ''' Driver by Id via Drivers_Single, one of only two operations that return Driver.
  ''' </summary>
  Public Function Drivers_Single(ByVal Id As Integer?) As Driver
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver) = Details.Methods.Drivers_Single
      Dim args As Object() = New Object() {Id}
      ' Executes and returns the single Driver result directly.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Driver)).Execute()
  End Function

  ''' <summary>
  ''' Driver through Drivers_SingleOrDefault, with the same argument packing as Drivers_Single.
  ''' </summary>
  Public Function Drivers_SingleOrDefault(ByVal Id As Integer?) As Driver
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver) = Details.Methods.Drivers_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Driver)).Execute()
  End Function

  ''' <summary>
  ''' Product by Id via Products_Single. For Id = 7 the array is {7}; for an empty Id it is
  ''' {Nothing}.
  ''' </summary>
  Public Function Products_Single(ByVal Id As Integer?) As Product
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product) = Details.Methods.Products_Single
      Dim args As Object() = New Object() {Id}
      ' Narrowed to a MethodInvocation whose result is Product, then executed.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Product)).Execute()
  End Function

  ''' <summary>
  ''' Product through Products_SingleOrDefault, differing from Products_Single only in the operation
  ''' read from MethodSet.
  ''' </summary>
  Public Function Products_SingleOrDefault(ByVal Id As Integer?) As Product
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product) = Details.Methods.Products_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Product)).Execute()
  End Function

  ''' <summary>
  ''' OrderHeader by Id via OrderHeaders_Single; SearchOrder returns the same type as a queryable.
  ''' </summary>
  Public Function OrderHeaders_Single(ByVal Id As Integer?) As OrderHeader
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader) = Details.Methods.OrderHeaders_Single
      Dim args As Object() = New Object() {Id}
      ' The cast names OrderHeader, matching the Of OrderHeader on the operation fetched above.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, OrderHeader)).Execute()
  End Function

  ''' <summary>
  ''' OrderHeader through OrderHeaders_SingleOrDefault, with the same one-element array.
  ''' </summary>
  Public Function OrderHeaders_SingleOrDefault(ByVal Id As Integer?) As OrderHeader
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader) = Details.Methods.OrderHeaders_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, OrderHeader)).Execute()
  End Function

  ''' <summary>
  ''' PaymentDetail by Id via PaymentDetails_Single; no search query in this class returns this
  ''' type.
  ''' </summary>
  Public Function PaymentDetails_Single(ByVal Id As Integer?) As PaymentDetail
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail) = Details.Methods.PaymentDetails_Single
      Dim args As Object() = New Object() {Id}
      ' Executes and returns one PaymentDetail.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, PaymentDetail)).Execute()
  End Function

  ''' <summary>
  ''' PaymentDetail through PaymentDetails_SingleOrDefault, differing from PaymentDetails_Single
  ''' only in the registered operation.
  ''' </summary>
  Public Function PaymentDetails_SingleOrDefault(ByVal Id As Integer?) As PaymentDetail
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail) = Details.Methods.PaymentDetails_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, PaymentDetail)).Execute()
  End Function

  ''' <summary>
  ''' Returns a queryable of CityList rather than one row, so it uses CreateQueryMethod where the Id
  ''' lookups use CreateScalarQueryMethod. StateListId is its only input and is passed on as given.
  ''' </summary>
  Public Function CitybyState(ByVal StateListId As Integer?) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of CityList)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList) = Details.Methods.CitybyState
      ' A StateListId with no value goes into the array as Nothing; the array still holds exactly
      ' one element.
      Dim args As Object() = New Object() {StateListId}
      ' The invocation's result type is IDataServiceQueryable(Of CityList), not CityList, which is
      ' why this cast names the queryable type.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of CityList))).Execute()
  End Function

  ''' <summary>
  ''' Search over Source with three string filters. How an empty or Nothing filter is treated is up
  ''' to the query definition, since this wrapper forwards the strings as given.
  ''' </summary>
  Public Function SearchSource(ByVal SourceCompany As String, ByVal City As String, ByVal State As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Source)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source) = Details.Methods.SearchSource
      ' Order is SourceCompany, City, State. For SearchSource("A", Nothing, "C") the array is
      ' {"A", Nothing, "C"}; swapping City and State here would feed each value to the other
      ' parameter.
      Dim args As Object() = New Object() {SourceCompany, City, State}
      ' Executes and returns the queryable of Source unchanged.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Source))).Execute()
  End Function

  ''' <summary>
  ''' Search over Destination, with the same three-filter shape as SearchSource but
  ''' DestinationCompany in place of SourceCompany.
  ''' </summary>
  Public Function SearchDestination(ByVal DestinationCompany As String, ByVal City As String, ByVal State As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Destination)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination) = Details.Methods.SearchDestination
      ' Positional order DestinationCompany, City, State must match the operation's parameter
      ' order, since the array carries no parameter names.
      Dim args As Object() = New Object() {DestinationCompany, City, State}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Destination))).Execute()
  End Function

  ''' <summary>
  ''' Search over Carrier with two string filters, RegistrationNumber and FirstName.
  ''' </summary>
  Public Function SearchCarrier(ByVal RegistrationNumber As String, ByVal FirstName As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier) = Details.Methods.SearchCarrier
      ' RegistrationNumber comes first; for SearchCarrier("X1", Nothing) the array is {"X1",
      ' Nothing}.
      Dim args As Object() = New Object() {RegistrationNumber, FirstName}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier))).Execute()
  End Function

  ''' <summary>
  ''' Search over TruckOwner by FirstName and LastName, both forwarded as given.
  ''' </summary>
  Public Function SearchTruckOwner(ByVal FirstName As String, ByVal LastName As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of TruckOwner)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner) = Details.Methods.SearchTruckOwner
      ' FirstName then LastName, so the operation reads index 0 as the first name and index 1 as
      ' the last name.
      Dim args As Object() = New Object() {FirstName, LastName}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of TruckOwner))).Execute()
  End Function

  ''' <summary>
  ''' Search over OrderHeader with seven inputs, the only query here that takes dates. The two dates
  ''' are Nullable(Of Date), so a caller can leave either end of the range empty; how an empty end
  ''' is treated is decided by the query.
  ''' </summary>
  Public Function SearchOrder(ByVal OrderDateFrom As Global.System.Nullable(Of Date), ByVal OrderDateTo As Global.System.Nullable(Of Date), ByVal SourceCompany As String, ByVal DestinationCompany As String, ByVal RegistrationNumber As String, ByVal FirstName As String, ByVal LastName As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader) = Details.Methods.SearchOrder
      ' Seven elements in parameter order. An OrderDateFrom with no value is stored as Nothing and
      ' one with a value as a boxed Date, so for (Nothing, d, "A", Nothing, Nothing, Nothing,
      ' Nothing) index 0 is Nothing and index 1 is d.
      Dim args As Object() = New Object() {OrderDateFrom, OrderDateTo, SourceCompany, DestinationCompany, RegistrationNumber, FirstName, LastName}
      ' Returns the queryable of OrderHeader produced by Execute, with no further filtering here.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader))).Execute()
  End Function

  ''' <summary>
  ''' Returns a queryable of Carrier for an OwnerId; the owner type, TruckOwner, has its own lookups
  ''' above.
  ''' </summary>
  Public Function CarriersByOwner(ByVal OwnerId As Integer?) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier) = Details.Methods.CarriersByOwner
      ' One-element array holding the boxed OwnerId or Nothing.
      Dim args As Object() = New Object() {OwnerId}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier))).Execute()
  End Function

  ''' <summary>
  ''' Returns a queryable of Carrier for one RegistrationNumber string, sharing the Carrier type
  ''' with CarriersByOwner and SearchCarrier.
  ''' </summary>
  Public Function AllCarrier(ByVal RegistrationNumber As String) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier) = Details.Methods.AllCarrier
      ' The single string, or Nothing, is the only element passed.
      Dim args As Object() = New Object() {RegistrationNumber}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of Carrier))).Execute()
  End Function

  ''' <summary>
  ''' Returns a queryable of TruckOwner for an Id; CarriersByOwner is the operation returning the
  ''' Carrier side.
  ''' </summary>
  Public Function OwnerByCarrier(ByVal Id As Integer?) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of TruckOwner)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner) = Details.Methods.OwnerByCarrier
      ' Packs the Id exactly as the Id lookups do, but the result is cast to a queryable rather
      ' than a single row.
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of TruckOwner))).Execute()
  End Function

  ''' <summary>
  ''' Returns a queryable of StateList for an Id, complementing CitybyState, which returns CityList
  ''' rows for a StateListId.
  ''' </summary>
  Public Function StateByCity(ByVal Id As Integer?) As Global.Microsoft.LightSwitch.IDataServiceQueryable(Of StateList)
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList) = Details.Methods.StateByCity
      Dim args As Object() = New Object() {Id}
      ' The cast names IDataServiceQueryable(Of StateList), matching the CreateQueryMethod fetched
      ' above.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, Global.Microsoft.LightSwitch.IDataServiceQueryable(Of StateList))).Execute()
  End Function

  ''' <summary>
  ''' InvoiceHeader by Id via InvoiceHeaders_Single, using the same scalar pattern as the other Id
  ''' lookups.
  ''' </summary>
  Public Function InvoiceHeaders_Single(ByVal Id As Integer?) As InvoiceHeader
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader) = Details.Methods.InvoiceHeaders_Single
      Dim args As Object() = New Object() {Id}
      ' Narrowed to a MethodInvocation whose result is InvoiceHeader, then executed.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, InvoiceHeader)).Execute()
  End Function

  ''' <summary>
  ''' InvoiceHeader through InvoiceHeaders_SingleOrDefault, differing from InvoiceHeaders_Single
  ''' only in the registered operation.
  ''' </summary>
  Public Function InvoiceHeaders_SingleOrDefault(ByVal Id As Integer?) As InvoiceHeader
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader) = Details.Methods.InvoiceHeaders_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, InvoiceHeader)).Execute()
  End Function

  ''' <summary>
  ''' InvoiceDetail by Id via InvoiceDetails_Single.
  ''' </summary>
  Public Function InvoiceDetails_Single(ByVal Id As Integer?) As InvoiceDetail
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail) = Details.Methods.InvoiceDetails_Single
      Dim args As Object() = New Object() {Id}
      ' Executes and returns one InvoiceDetail.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, InvoiceDetail)).Execute()
  End Function

  ''' <summary>
  ''' InvoiceDetail through InvoiceDetails_SingleOrDefault, the last query method; it packs its Id
  ''' like all the others.
  ''' </summary>
  Public Function InvoiceDetails_SingleOrDefault(ByVal Id As Integer?) As InvoiceDetail
      Dim queryMethod As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail) = Details.Methods.InvoiceDetails_SingleOrDefault
      Dim args As Object() = New Object() {Id}
      ' As in every query method here, the value from Execute is returned without any change.
      Return CType(queryMethod.CreateInvocation(args), Global.Microsoft.LightSwitch.Details.Framework.Base.MethodInvocation(Of ApplicationData, DetailsClass, InvoiceDetail)).Execute()
  End Function

  #End Region

  ''' <summary>
  ''' Provides access to the entity set properties and query methods of the data service.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
   Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
   Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
  Public Shadows NotInheritable Class DetailsClass
      Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, DetailsClass, DetailsClass.PropertySet, DetailsClass.MethodSet)

      ''' <summary>
      ''' Per-instance storage for the Sources entity set. The only code in this file that reaches
      ''' it is _Sources_Stub, which passes it to the framework's callback. DebuggerBrowsable Never
      ''' hides these fields from debugger variable windows.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Sources As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Data
      ''' <summary>
      ''' Storage for the Destinations set, reached only through _Destinations_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Destinations As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination).Data
      ''' <summary>
      ''' Storage for the CityLists set, reached only through _CityLists_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _CityLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList).Data
      ''' <summary>
      ''' Storage for the StateLists set, reached only through _StateLists_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _StateLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList).Data
      ''' <summary>
      ''' Storage for the TruckOwners set, reached only through _TruckOwners_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _TruckOwners As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner).Data
      ''' <summary>
      ''' Storage for the Carriers set, reached only through _Carriers_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Carriers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Storage for the Drivers set, reached only through _Drivers_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Drivers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver).Data
      ''' <summary>
      ''' Storage for the Products set, reached only through _Products_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Products As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product).Data
      ''' <summary>
      ''' Storage for the OrderHeaders set, reached only through _OrderHeaders_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _OrderHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader).Data
      ''' <summary>
      ''' Storage for the PaymentDetails set, reached only through _PaymentDetails_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _PaymentDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail).Data
      ''' <summary>
      ''' Storage for the InvoiceHeaders set, reached only through _InvoiceHeaders_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader).Data
      ''' <summary>
      ''' Storage for the InvoiceDetails set, the last of the twelve entity-set fields, reached only
      ''' through _InvoiceDetails_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail).Data
      ''' <summary>
      ''' First of the thirty-four operation fields: per-instance data for Sources_Single, handed
      ''' out by _Sources_Single_Stub. Scalar operations use CreateScalarQueryMethod.Data, queryable
      ''' ones CreateQueryMethod.Data.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Sources_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data
      ''' <summary>
      ''' Data for Sources_SingleOrDefault, a separate field from Sources_Single even though both
      ''' have the same type.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Sources_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data
      ''' <summary>
      ''' Data for Destinations_Single, read by _Destinations_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Destinations_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data
      ''' <summary>
      ''' Data for Destinations_SingleOrDefault, read by _Destinations_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Destinations_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data
      ''' <summary>
      ''' Data for CityLists_Single, read by _CityLists_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _CityLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data
      ''' <summary>
      ''' Data for CityLists_SingleOrDefault, read by _CityLists_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _CityLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data
      ''' <summary>
      ''' Data for StateLists_Single, read by _StateLists_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _StateLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data
      ''' <summary>
      ''' Data for StateLists_SingleOrDefault, read by _StateLists_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _StateLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data
      ''' <summary>
      ''' Data for TruckOwners_Single, read by _TruckOwners_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _TruckOwners_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data
      ''' <summary>
      ''' Data for TruckOwners_SingleOrDefault, read by _TruckOwners_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _TruckOwners_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data
      ''' <summary>
      ''' Data for Carriers_Single, read by _Carriers_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Carriers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Data for Carriers_SingleOrDefault, read by _Carriers_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Carriers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Data for Drivers_Single, read by _Drivers_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Drivers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data
      ''' <summary>
      ''' Data for Drivers_SingleOrDefault, read by _Drivers_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Drivers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data
      ''' <summary>
      ''' Data for Products_Single, read by _Products_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Products_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data
      ''' <summary>
      ''' Data for Products_SingleOrDefault, read by _Products_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _Products_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data
      ''' <summary>
      ''' Data for OrderHeaders_Single, read by _OrderHeaders_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _OrderHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data
      ''' <summary>
      ''' Data for OrderHeaders_SingleOrDefault, read by _OrderHeaders_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _OrderHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data
      ''' <summary>
      ''' Data for PaymentDetails_Single, read by _PaymentDetails_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _PaymentDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data
      ''' <summary>
      ''' Data for PaymentDetails_SingleOrDefault, read by _PaymentDetails_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _PaymentDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data
      ''' <summary>
      ''' First of the queryable-operation fields, typed CreateQueryMethod.Data rather than the
      ''' scalar form; holds data for CitybyState.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _CitybyState As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList).Data
      ''' <summary>
      ''' Data for SearchSource, a queryable operation over Source.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _SearchSource As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source).Data
      ''' <summary>
      ''' Data for SearchDestination, a queryable operation over Destination.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _SearchDestination As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination).Data
      ''' <summary>
      ''' Data for SearchCarrier, one of three queryable operations over Carrier.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _SearchCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Data for SearchTruckOwner, a queryable operation over TruckOwner.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _SearchTruckOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data
      ''' <summary>
      ''' Data for SearchOrder, the seven-argument queryable operation over OrderHeader.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _SearchOrder As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data
      ''' <summary>
      ''' Data for CarriersByOwner, a queryable operation over Carrier.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _CarriersByOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Data for AllCarrier, a queryable operation over Carrier.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _AllCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data
      ''' <summary>
      ''' Data for OwnerByCarrier, a queryable operation over TruckOwner.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _OwnerByCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data
      ''' <summary>
      ''' Data for StateByCity, the last queryable operation field; the fields after it return to
      ''' the scalar form.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _StateByCity As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList).Data
      ''' <summary>
      ''' Data for InvoiceHeaders_Single, a scalar operation declared after the queryable ones.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data
      ''' <summary>
      ''' Data for InvoiceHeaders_SingleOrDefault, read by _InvoiceHeaders_SingleOrDefault_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data
      ''' <summary>
      ''' Data for InvoiceDetails_Single, read by _InvoiceDetails_Single_Stub.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data
      ''' <summary>
      ''' Data for InvoiceDetails_SingleOrDefault, the last of the forty-six storage fields.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
      Private _InvoiceDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data

      ''' <summary>
      ''' The two reads in this shared constructor matter for their side effect, not their values:
      ''' reading a Shared field makes the runtime initialize that field's class first, so both
      ''' registry classes have built all their entries and stubs before DetailsClass's own shared
      ''' setup finishes.
      ''' </summary>
      Shared Sub New()
          ' Reading this one entry makes MethodSetProperties run its shared field initializers,
          ' which creates all thirty-four operation entries together.
          Dim methodEntry As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Entry = MethodSetProperties.Sources_Single
          ' Likewise makes PropertySetProperties create all twelve entity-set entries.
          Dim propertyEntry As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Entry = PropertySetProperties.Sources
      End Sub

      ''' <summary>
      ''' Shadows the base Methods member so callers get this file's MethodSet type with its named
      ''' properties; ApplicationData's query methods reach their operations through this property.
      ''' </summary>
      Public Shadows ReadOnly Property Methods As MethodSet
          Get
              ' Returns the base class's method set as is; no new set is created here.
              Return MyBase.Methods
          End Get
      End Property

      ''' <summary>
      ''' Shadows the base Properties member to expose this file's PropertySet type with its named
      ''' entity-set properties.
      ''' </summary>
      Public Shadows ReadOnly Property Properties As PropertySet
          Get
              ' Returns the base class's property set as is.
              Return MyBase.Properties
          End Get
      End Property

      ''' <summary>
      ''' Provides access to the query methods of the data service.
      ''' </summary>
      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
      Public NotInheritable Class MethodSet
          Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceMethodSet(Of ApplicationData, DetailsClass)

          ''' <summary>
          ''' Provides access to the Sources_Single data service operation.
          ''' </summary>
          Public ReadOnly Property Sources_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source)
              Get
                  ' GetItem takes the shared entry and returns this details object's operation for
                  ' it. CType narrows the result to the scalar query type over Source and throws
                  ' InvalidCastException if the stored item is of another type.
                  Return CType(GetItem(MethodSetProperties.Sources_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Sources_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property Sources_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source)
              Get
                  ' Same lookup with the Sources_SingleOrDefault entry;
                  ' ApplicationData.Sources_SingleOrDefault reads this property.
                  Return CType(GetItem(MethodSetProperties.Sources_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Destinations_Single data service operation.
          ''' </summary>
          Public ReadOnly Property Destinations_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination)
              Get
                  ' Looks up the Destinations_Single entry and narrows to a scalar query over
                  ' Destination.
                  Return CType(GetItem(MethodSetProperties.Destinations_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Destinations_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property Destinations_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination)
              Get
                  ' Looks up the Destinations_SingleOrDefault entry, used by
                  ' ApplicationData.Destinations_SingleOrDefault.
                  Return CType(GetItem(MethodSetProperties.Destinations_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the CityLists_Single data service operation.
          ''' </summary>
          Public ReadOnly Property CityLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList)
              Get
                  ' Looks up the CityLists_Single entry and narrows to a scalar query over
                  ' CityList.
                  Return CType(GetItem(MethodSetProperties.CityLists_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the CityLists_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property CityLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList)
              Get
                  ' Looks up the CityLists_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.CityLists_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the StateLists_Single data service operation.
          ''' </summary>
          Public ReadOnly Property StateLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList)
              Get
                  ' Looks up the StateLists_Single entry and narrows to a scalar query over
                  ' StateList.
                  Return CType(GetItem(MethodSetProperties.StateLists_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the StateLists_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property StateLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList)
              Get
                  ' Looks up the StateLists_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.StateLists_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the TruckOwners_Single data service operation.
          ''' </summary>
          Public ReadOnly Property TruckOwners_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner)
              Get
                  ' Looks up the TruckOwners_Single entry and narrows to a scalar query over
                  ' TruckOwner.
                  Return CType(GetItem(MethodSetProperties.TruckOwners_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the TruckOwners_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property TruckOwners_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner)
              Get
                  ' Looks up the TruckOwners_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.TruckOwners_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Carriers_Single data service operation.
          ''' </summary>
          Public ReadOnly Property Carriers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Looks up the Carriers_Single entry and narrows to a scalar query over Carrier.
                  Return CType(GetItem(MethodSetProperties.Carriers_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Carriers_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property Carriers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Looks up the Carriers_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.Carriers_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Drivers_Single data service operation.
          ''' </summary>
          Public ReadOnly Property Drivers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver)
              Get
                  ' Looks up the Drivers_Single entry and narrows to a scalar query over Driver.
                  Return CType(GetItem(MethodSetProperties.Drivers_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Drivers_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property Drivers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver)
              Get
                  ' Looks up the Drivers_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.Drivers_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Products_Single data service operation.
          ''' </summary>
          Public ReadOnly Property Products_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product)
              Get
                  ' Looks up the Products_Single entry and narrows to a scalar query over Product.
                  Return CType(GetItem(MethodSetProperties.Products_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the Products_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property Products_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product)
              Get
                  ' Looks up the Products_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.Products_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the OrderHeaders_Single data service operation.
          ''' </summary>
          Public ReadOnly Property OrderHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader)
              Get
                  ' Looks up the OrderHeaders_Single entry and narrows to a scalar query over
                  ' OrderHeader.
                  Return CType(GetItem(MethodSetProperties.OrderHeaders_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the OrderHeaders_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property OrderHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader)
              Get
                  ' Looks up the OrderHeaders_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.OrderHeaders_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the PaymentDetails_Single data service operation.
          ''' </summary>
          Public ReadOnly Property PaymentDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail)
              Get
                  ' Looks up the PaymentDetails_Single entry and narrows to a scalar query over
                  ' PaymentDetail.
                  Return CType(GetItem(MethodSetProperties.PaymentDetails_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the PaymentDetails_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property PaymentDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail)
              Get
                  ' Looks up the PaymentDetails_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.PaymentDetails_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the CitybyState data service operation.
          ''' </summary>
          Public ReadOnly Property CitybyState As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList)
              Get
                  ' Unlike the properties above, this narrows to CreateQueryMethod, the queryable
                  ' form, because CitybyState returns many CityList rows.
                  Return CType(GetItem(MethodSetProperties.CitybyState), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the SearchSource data service operation.
          ''' </summary>
          Public ReadOnly Property SearchSource As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source)
              Get
                  ' Narrows the SearchSource item to a queryable operation over Source.
                  Return CType(GetItem(MethodSetProperties.SearchSource), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the SearchDestination data service operation.
          ''' </summary>
          Public ReadOnly Property SearchDestination As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination)
              Get
                  ' Narrows the SearchDestination item to a queryable operation over Destination.
                  Return CType(GetItem(MethodSetProperties.SearchDestination), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the SearchCarrier data service operation.
          ''' </summary>
          Public ReadOnly Property SearchCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Narrows the SearchCarrier item to a queryable operation over Carrier.
                  Return CType(GetItem(MethodSetProperties.SearchCarrier), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the SearchTruckOwner data service operation.
          ''' </summary>
          Public ReadOnly Property SearchTruckOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner)
              Get
                  ' Narrows the SearchTruckOwner item to a queryable operation over TruckOwner.
                  Return CType(GetItem(MethodSetProperties.SearchTruckOwner), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the SearchOrder data service operation.
          ''' </summary>
          Public ReadOnly Property SearchOrder As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader)
              Get
                  ' Narrows the SearchOrder item to a queryable operation over OrderHeader.
                  Return CType(GetItem(MethodSetProperties.SearchOrder), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the CarriersByOwner data service operation.
          ''' </summary>
          Public ReadOnly Property CarriersByOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Narrows the CarriersByOwner item to a queryable operation over Carrier.
                  Return CType(GetItem(MethodSetProperties.CarriersByOwner), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the AllCarrier data service operation.
          ''' </summary>
          Public ReadOnly Property AllCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Narrows the AllCarrier item to a queryable operation over Carrier.
                  Return CType(GetItem(MethodSetProperties.AllCarrier), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the OwnerByCarrier data service operation.
          ''' </summary>
          Public ReadOnly Property OwnerByCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner)
              Get
                  ' Narrows the OwnerByCarrier item to a queryable operation over TruckOwner.
                  Return CType(GetItem(MethodSetProperties.OwnerByCarrier), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the StateByCity data service operation.
          ''' </summary>
          Public ReadOnly Property StateByCity As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList)
              Get
                  ' Narrows the StateByCity item to a queryable operation over StateList.
                  Return CType(GetItem(MethodSetProperties.StateByCity), Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the InvoiceHeaders_Single data service operation.
          ''' </summary>
          Public ReadOnly Property InvoiceHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader)
              Get
                  ' Back to the scalar form: narrows the InvoiceHeaders_Single item to a scalar
                  ' query over InvoiceHeader.
                  Return CType(GetItem(MethodSetProperties.InvoiceHeaders_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the InvoiceHeaders_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property InvoiceHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader)
              Get
                  ' Looks up the InvoiceHeaders_SingleOrDefault entry.
                  Return CType(GetItem(MethodSetProperties.InvoiceHeaders_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the InvoiceDetails_Single data service operation.
          ''' </summary>
          Public ReadOnly Property InvoiceDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail)
              Get
                  ' Looks up the InvoiceDetails_Single entry and narrows to a scalar query over
                  ' InvoiceDetail.
                  Return CType(GetItem(MethodSetProperties.InvoiceDetails_Single), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail))
              End Get
          End Property

          ''' <summary>
          ''' Provides access to the InvoiceDetails_SingleOrDefault data service operation.
          ''' </summary>
          Public ReadOnly Property InvoiceDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail)
              Get
                  ' Looks up the InvoiceDetails_SingleOrDefault entry, the last of the thirty-four
                  ' operations.
                  Return CType(GetItem(MethodSetProperties.InvoiceDetails_SingleOrDefault), Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail))
              End Get
          End Property
      End Class

      ''' <summary>
      ''' Provides access to the entity set properties of the data service.
      ''' </summary>
      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
      Public NotInheritable Class PropertySet
          Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataServicePropertySet(Of ApplicationData, DetailsClass)

          ''' <summary>
          ''' Typed view of the Sources entity-set property, as opposed to the EntitySet that
          ''' ApplicationData.Sources returns.
          ''' </summary>
          Public ReadOnly Property Sources As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source)
              Get
                  ' GetItem with the shared Sources entry returns this instance's property object;
                  ' CType throws InvalidCastException if it is not a DataServiceEntitySetProperty
                  ' over Source.
                  Return CType(GetItem(PropertySetProperties.Sources), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the Destinations entity-set property.
          ''' </summary>
          Public ReadOnly Property Destinations As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination)
              Get
                  ' Looked up through the same entry that ApplicationData.Destinations passes to
                  ' GetValue.
                  Return CType(GetItem(PropertySetProperties.Destinations), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the CityLists entity-set property.
          ''' </summary>
          Public ReadOnly Property CityLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList)
              Get
                  ' Looked up through PropertySetProperties.CityLists and narrowed to the CityList
                  ' form.
                  Return CType(GetItem(PropertySetProperties.CityLists), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the StateLists entity-set property.
          ''' </summary>
          Public ReadOnly Property StateLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList)
              Get
                  ' Looked up through PropertySetProperties.StateLists and narrowed to the
                  ' StateList form.
                  Return CType(GetItem(PropertySetProperties.StateLists), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the TruckOwners entity-set property.
          ''' </summary>
          Public ReadOnly Property TruckOwners As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner)
              Get
                  ' Looked up through PropertySetProperties.TruckOwners and narrowed to the
                  ' TruckOwner form.
                  Return CType(GetItem(PropertySetProperties.TruckOwners), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the Carriers entity-set property.
          ''' </summary>
          Public ReadOnly Property Carriers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier)
              Get
                  ' Looked up through PropertySetProperties.Carriers and narrowed to the Carrier
                  ' form.
                  Return CType(GetItem(PropertySetProperties.Carriers), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the Drivers entity-set property.
          ''' </summary>
          Public ReadOnly Property Drivers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver)
              Get
                  ' Looked up through PropertySetProperties.Drivers and narrowed to the Driver
                  ' form.
                  Return CType(GetItem(PropertySetProperties.Drivers), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the Products entity-set property.
          ''' </summary>
          Public ReadOnly Property Products As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product)
              Get
                  ' Looked up through PropertySetProperties.Products and narrowed to the Product
                  ' form.
                  Return CType(GetItem(PropertySetProperties.Products), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the OrderHeaders entity-set property.
          ''' </summary>
          Public ReadOnly Property OrderHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader)
              Get
                  ' Looked up through PropertySetProperties.OrderHeaders and narrowed to the
                  ' OrderHeader form.
                  Return CType(GetItem(PropertySetProperties.OrderHeaders), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the PaymentDetails entity-set property.
          ''' </summary>
          Public ReadOnly Property PaymentDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail)
              Get
                  ' Looked up through PropertySetProperties.PaymentDetails and narrowed to the
                  ' PaymentDetail form.
                  Return CType(GetItem(PropertySetProperties.PaymentDetails), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the InvoiceHeaders entity-set property.
          ''' </summary>
          Public ReadOnly Property InvoiceHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader)
              Get
                  ' Looked up through PropertySetProperties.InvoiceHeaders and narrowed to the
                  ' InvoiceHeader form.
                  Return CType(GetItem(PropertySetProperties.InvoiceHeaders), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader))
              End Get
          End Property

          ''' <summary>
          ''' Typed view of the InvoiceDetails entity-set property, the last of the twelve.
          ''' </summary>
          Public ReadOnly Property InvoiceDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail)
              Get
                  ' Looked up through PropertySetProperties.InvoiceDetails and narrowed to the
                  ' InvoiceDetail form.
                  Return CType(GetItem(PropertySetProperties.InvoiceDetails), Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail))
              End Get
          End Property
      End Class

      ''' <summary>
      ''' Registry of the twelve entity-set entries, held in Shared fields and so common to every
      ''' ApplicationData instance. Because it is nested inside DetailsClass, its stubs may read
      ''' DetailsClass's Private fields, which code outside DetailsClass could not.
      ''' </summary>
      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
      Friend Class PropertySetProperties

          ''' <summary>
          ''' Registers the Sources set under the name "Sources" with _Sources_Stub as the way to
          ''' reach each instance's _Sources field. ApplicationData.Sources and PropertySet.Sources
          ''' both use this one shared object, and DetailsClass's shared constructor reads it to
          ''' force this class's initialization.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Sources As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Entry("Sources", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Data)(AddressOf _Sources_Stub))

          ''' <summary>
          ''' Pairs the name "Destinations" with _Destinations_Stub; the Of Destination in the entry
          ''' and in the stub's Data type must agree.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Destinations As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination).Entry("Destinations", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination).Data)(AddressOf _Destinations_Stub))

          ''' <summary>
          ''' Pairs the name "CityLists" with _CityLists_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly CityLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList).Entry("CityLists", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList).Data)(AddressOf _CityLists_Stub))

          ''' <summary>
          ''' Pairs the name "StateLists" with _StateLists_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly StateLists As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList).Entry("StateLists", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList).Data)(AddressOf _StateLists_Stub))

          ''' <summary>
          ''' Pairs the name "TruckOwners" with _TruckOwners_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly TruckOwners As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner).Entry("TruckOwners", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner).Data)(AddressOf _TruckOwners_Stub))

          ''' <summary>
          ''' Pairs the name "Carriers" with _Carriers_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Carriers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier).Entry("Carriers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _Carriers_Stub))

          ''' <summary>
          ''' Pairs the name "Drivers" with _Drivers_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Drivers As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver).Entry("Drivers", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver).Data)(AddressOf _Drivers_Stub))

          ''' <summary>
          ''' Pairs the name "Products" with _Products_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Products As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product).Entry("Products", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product).Data)(AddressOf _Products_Stub))

          ''' <summary>
          ''' Pairs the name "OrderHeaders" with _OrderHeaders_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly OrderHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader).Entry("OrderHeaders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Stub))

          ''' <summary>
          ''' Pairs the name "PaymentDetails" with _PaymentDetails_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly PaymentDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail).Entry("PaymentDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail).Data)(AddressOf _PaymentDetails_Stub))

          ''' <summary>
          ''' Pairs the name "InvoiceHeaders" with _InvoiceHeaders_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceHeaders As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader).Entry("InvoiceHeaders", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader).Data)(AddressOf _InvoiceHeaders_Stub))

          ''' <summary>
          ''' Pairs the name "InvoiceDetails" with _InvoiceDetails_Stub, the last entity-set entry.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceDetails As Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail).Entry("InvoiceDetails", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail).Data)(AddressOf _InvoiceDetails_Stub))

          ''' <summary>
          ''' Holds no instance state: every entry and stub in this class is Shared, so an instance
          ''' carries nothing of its own.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
          Public Sub New()
          End Sub
          ''' <summary>
          ''' Calls the callback with the details object, that object's private _Sources field and
          ''' sf, which it passes through untouched. This lets the shared entry work on any
          ''' DetailsClass instance without knowing its fields.
          ''' </summary>
          Private Shared Sub _Sources_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Source).Data), ByVal details As DetailsClass, ByVal sf As Object)
              ' Which field goes in the middle argument is the whole of the stub's job; pointing
              ' it at another set's field would connect the Sources entry to the wrong storage.
              callback(details, details._Sources, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _Destinations field of the given details object, with sf passed
          ''' through.
          ''' </summary>
          Private Shared Sub _Destinations_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Destination).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Destinations, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _CityLists field, with sf passed through.
          ''' </summary>
          Private Shared Sub _CityLists_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, CityList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._CityLists, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _StateLists field, with sf passed through.
          ''' </summary>
          Private Shared Sub _StateLists_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, StateList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._StateLists, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _TruckOwners field, with sf passed through.
          ''' </summary>
          Private Shared Sub _TruckOwners_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, TruckOwner).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._TruckOwners, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _Carriers field, with sf passed through.
          ''' </summary>
          Private Shared Sub _Carriers_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Carriers, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _Drivers field, with sf passed through.
          ''' </summary>
          Private Shared Sub _Drivers_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Driver).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Drivers, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _Products field, with sf passed through.
          ''' </summary>
          Private Shared Sub _Products_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, Product).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Products, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _OrderHeaders field, with sf passed through.
          ''' </summary>
          Private Shared Sub _OrderHeaders_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, OrderHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._OrderHeaders, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _PaymentDetails field, with sf passed through.
          ''' </summary>
          Private Shared Sub _PaymentDetails_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, PaymentDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._PaymentDetails, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _InvoiceHeaders field, with sf passed through.
          ''' </summary>
          Private Shared Sub _InvoiceHeaders_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceHeaders, sf)
          End Sub
          ''' <summary>
          ''' Hands the callback the _InvoiceDetails field, the last of the twelve entity-set stubs.
          ''' </summary>
          Private Shared Sub _InvoiceDetails_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataServiceEntitySetProperty(Of ApplicationData, DetailsClass, InvoiceDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceDetails, sf)
          End Sub
      End Class

      ''' <summary>
      ''' Registry of the thirty-four operation entries, built the same way as
      ''' PropertySetProperties. MethodSet looks each one up by passing it to GetItem, and
      ''' DetailsClass's shared constructor reads Sources_Single to force this class's
      ''' initialization.
      ''' </summary>
      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
       Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
       Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
      Friend Class MethodSetProperties

          ''' <summary>
          ''' Registers the operation name "Sources_Single" with _Sources_Single_Stub;
          ''' MethodSet.Sources_Single passes this entry to GetItem.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Sources_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Entry("Sources_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data)(AddressOf _Sources_Single_Stub))

          ''' <summary>
          ''' Registers "Sources_SingleOrDefault"; it is a separate entry from Sources_Single with
          ''' its own stub and field, although the two types are the same.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Sources_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Entry("Sources_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data)(AddressOf _Sources_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "Destinations_Single" with _Destinations_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Destinations_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry("Destinations_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data)(AddressOf _Destinations_Single_Stub))

          ''' <summary>
          ''' Registers "Destinations_SingleOrDefault" with _Destinations_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Destinations_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry("Destinations_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data)(AddressOf _Destinations_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "CityLists_Single" with _CityLists_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly CityLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry("CityLists_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data)(AddressOf _CityLists_Single_Stub))

          ''' <summary>
          ''' Registers "CityLists_SingleOrDefault" with _CityLists_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly CityLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry("CityLists_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data)(AddressOf _CityLists_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "StateLists_Single" with _StateLists_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly StateLists_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry("StateLists_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data)(AddressOf _StateLists_Single_Stub))

          ''' <summary>
          ''' Registers "StateLists_SingleOrDefault" with _StateLists_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly StateLists_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry("StateLists_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data)(AddressOf _StateLists_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "TruckOwners_Single" with _TruckOwners_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly TruckOwners_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry("TruckOwners_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data)(AddressOf _TruckOwners_Single_Stub))

          ''' <summary>
          ''' Registers "TruckOwners_SingleOrDefault" with _TruckOwners_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly TruckOwners_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry("TruckOwners_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data)(AddressOf _TruckOwners_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "Carriers_Single" with _Carriers_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Carriers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry("Carriers_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _Carriers_Single_Stub))

          ''' <summary>
          ''' Registers "Carriers_SingleOrDefault" with _Carriers_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Carriers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry("Carriers_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _Carriers_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "Drivers_Single" with _Drivers_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Drivers_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Entry("Drivers_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data)(AddressOf _Drivers_Single_Stub))

          ''' <summary>
          ''' Registers "Drivers_SingleOrDefault" with _Drivers_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Drivers_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Entry("Drivers_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data)(AddressOf _Drivers_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "Products_Single" with _Products_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Products_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Entry("Products_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data)(AddressOf _Products_Single_Stub))

          ''' <summary>
          ''' Registers "Products_SingleOrDefault" with _Products_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly Products_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Entry("Products_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data)(AddressOf _Products_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "OrderHeaders_Single" with _OrderHeaders_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly OrderHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry("OrderHeaders_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_Single_Stub))

          ''' <summary>
          ''' Registers "OrderHeaders_SingleOrDefault" with _OrderHeaders_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly OrderHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry("OrderHeaders_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data)(AddressOf _OrderHeaders_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "PaymentDetails_Single" with _PaymentDetails_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly PaymentDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Entry("PaymentDetails_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data)(AddressOf _PaymentDetails_Single_Stub))

          ''' <summary>
          ''' Registers "PaymentDetails_SingleOrDefault" with _PaymentDetails_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly PaymentDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Entry("PaymentDetails_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data)(AddressOf _PaymentDetails_SingleOrDefault_Stub))

          ''' <summary>
          ''' First queryable entry: a CreateQueryMethod entry rather than a scalar one, registered
          ''' as "CitybyState" with _CitybyState_Stub. The entry kind must match the field type its
          ''' stub reads.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly CitybyState As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList).Entry("CitybyState", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList).Data)(AddressOf _CitybyState_Stub))

          ''' <summary>
          ''' Registers the queryable "SearchSource" with _SearchSource_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly SearchSource As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source).Entry("SearchSource", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source).Data)(AddressOf _SearchSource_Stub))

          ''' <summary>
          ''' Registers the queryable "SearchDestination" with _SearchDestination_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly SearchDestination As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination).Entry("SearchDestination", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination).Data)(AddressOf _SearchDestination_Stub))

          ''' <summary>
          ''' Registers the queryable "SearchCarrier" with _SearchCarrier_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly SearchCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry("SearchCarrier", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _SearchCarrier_Stub))

          ''' <summary>
          ''' Registers the queryable "SearchTruckOwner" with _SearchTruckOwner_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly SearchTruckOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry("SearchTruckOwner", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data)(AddressOf _SearchTruckOwner_Stub))

          ''' <summary>
          ''' Registers the queryable "SearchOrder" with _SearchOrder_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly SearchOrder As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Entry("SearchOrder", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data)(AddressOf _SearchOrder_Stub))

          ''' <summary>
          ''' Registers the queryable "CarriersByOwner" with _CarriersByOwner_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly CarriersByOwner As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry("CarriersByOwner", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _CarriersByOwner_Stub))

          ''' <summary>
          ''' Registers the queryable "AllCarrier" with _AllCarrier_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly AllCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Entry("AllCarrier", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data)(AddressOf _AllCarrier_Stub))

          ''' <summary>
          ''' Registers the queryable "OwnerByCarrier" with _OwnerByCarrier_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly OwnerByCarrier As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Entry("OwnerByCarrier", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data)(AddressOf _OwnerByCarrier_Stub))

          ''' <summary>
          ''' Registers the queryable "StateByCity" with _StateByCity_Stub, the last queryable
          ''' entry.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly StateByCity As Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList).Entry("StateByCity", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList).Data)(AddressOf _StateByCity_Stub))

          ''' <summary>
          ''' Back to a scalar entry: registers "InvoiceHeaders_Single" with
          ''' _InvoiceHeaders_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceHeaders_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Entry("InvoiceHeaders_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data)(AddressOf _InvoiceHeaders_Single_Stub))

          ''' <summary>
          ''' Registers "InvoiceHeaders_SingleOrDefault" with _InvoiceHeaders_SingleOrDefault_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceHeaders_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Entry("InvoiceHeaders_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data)(AddressOf _InvoiceHeaders_SingleOrDefault_Stub))

          ''' <summary>
          ''' Registers "InvoiceDetails_Single" with _InvoiceDetails_Single_Stub.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceDetails_Single As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Entry("InvoiceDetails_Single", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data)(AddressOf _InvoiceDetails_Single_Stub))

          ''' <summary>
          ''' Registers "InvoiceDetails_SingleOrDefault" with _InvoiceDetails_SingleOrDefault_Stub,
          ''' the last of the thirty-four entries.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
          Public Shared ReadOnly InvoiceDetails_SingleOrDefault As Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Entry = New Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Entry("InvoiceDetails_SingleOrDefault", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data)(AddressOf _InvoiceDetails_SingleOrDefault_Stub))

          ''' <summary>
          ''' Like PropertySetProperties, holds only Shared members, so an instance carries no
          ''' state.
          ''' </summary>
          <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
          Public Sub New()
          End Sub
          ''' <summary>
          ''' Calls the callback with the details object, its private _Sources_Single field and sf
          ''' unchanged; this stub is the only link from the Sources_Single entry to that field.
          ''' </summary>
          Private Shared Sub _Sources_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Sources_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Sources_SingleOrDefault field; pointing it at _Sources_Single instead
          ''' would make two entries share one storage field.
          ''' </summary>
          Private Shared Sub _Sources_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Source).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Sources_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Destinations_Single field to the callback.
          ''' </summary>
          Private Shared Sub _Destinations_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Destinations_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Destinations_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _Destinations_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Destination).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Destinations_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _CityLists_Single field to the callback.
          ''' </summary>
          Private Shared Sub _CityLists_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._CityLists_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _CityLists_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _CityLists_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, CityList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._CityLists_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _StateLists_Single field to the callback.
          ''' </summary>
          Private Shared Sub _StateLists_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._StateLists_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _StateLists_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _StateLists_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, StateList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._StateLists_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _TruckOwners_Single field to the callback.
          ''' </summary>
          Private Shared Sub _TruckOwners_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._TruckOwners_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _TruckOwners_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _TruckOwners_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._TruckOwners_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Carriers_Single field to the callback.
          ''' </summary>
          Private Shared Sub _Carriers_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Carriers_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Carriers_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _Carriers_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Carriers_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Drivers_Single field to the callback.
          ''' </summary>
          Private Shared Sub _Drivers_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Drivers_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Drivers_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _Drivers_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Driver).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Drivers_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Products_Single field to the callback.
          ''' </summary>
          Private Shared Sub _Products_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Products_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _Products_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _Products_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, Product).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._Products_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _OrderHeaders_Single field to the callback.
          ''' </summary>
          Private Shared Sub _OrderHeaders_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._OrderHeaders_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _OrderHeaders_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _OrderHeaders_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._OrderHeaders_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _PaymentDetails_Single field to the callback.
          ''' </summary>
          Private Shared Sub _PaymentDetails_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._PaymentDetails_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _PaymentDetails_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _PaymentDetails_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, PaymentDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._PaymentDetails_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Queryable stub: its callback is typed on CreateQueryMethod.Data and it passes the
          ''' _CitybyState field, with sf forwarded as received.
          ''' </summary>
          Private Shared Sub _CitybyState_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, CityList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._CitybyState, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _SearchSource field to the queryable callback.
          ''' </summary>
          Private Shared Sub _SearchSource_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Source).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._SearchSource, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _SearchDestination field to the queryable callback.
          ''' </summary>
          Private Shared Sub _SearchDestination_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Destination).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._SearchDestination, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _SearchCarrier field to the queryable callback.
          ''' </summary>
          Private Shared Sub _SearchCarrier_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._SearchCarrier, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _SearchTruckOwner field to the queryable callback.
          ''' </summary>
          Private Shared Sub _SearchTruckOwner_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._SearchTruckOwner, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _SearchOrder field to the queryable callback.
          ''' </summary>
          Private Shared Sub _SearchOrder_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, OrderHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._SearchOrder, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _CarriersByOwner field to the queryable callback.
          ''' </summary>
          Private Shared Sub _CarriersByOwner_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._CarriersByOwner, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _AllCarrier field to the queryable callback.
          ''' </summary>
          Private Shared Sub _AllCarrier_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, Carrier).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._AllCarrier, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _OwnerByCarrier field to the queryable callback.
          ''' </summary>
          Private Shared Sub _OwnerByCarrier_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, TruckOwner).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._OwnerByCarrier, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _StateByCity field, the last queryable stub.
          ''' </summary>
          Private Shared Sub _StateByCity_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateQueryMethod(Of ApplicationData, DetailsClass, StateList).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._StateByCity, sf)
          End Sub
          ''' <summary>
          ''' Scalar again: supplies the _InvoiceHeaders_Single field to the callback.
          ''' </summary>
          Private Shared Sub _InvoiceHeaders_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceHeaders_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _InvoiceHeaders_SingleOrDefault field to the callback.
          ''' </summary>
          Private Shared Sub _InvoiceHeaders_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceHeader).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceHeaders_SingleOrDefault, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _InvoiceDetails_Single field to the callback.
          ''' </summary>
          Private Shared Sub _InvoiceDetails_Single_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceDetails_Single, sf)
          End Sub
          ''' <summary>
          ''' Supplies the _InvoiceDetails_SingleOrDefault field, the last stub; as in every stub,
          ''' the details object and sf go through unchanged.
          ''' </summary>
          Private Shared Sub _InvoiceDetails_SingleOrDefault_Stub(ByVal callback As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.CreateScalarQueryMethod(Of ApplicationData, DetailsClass, InvoiceDetail).Data), ByVal details As DetailsClass, ByVal sf As Object)
              callback(details, details._InvoiceDetails_SingleOrDefault, sf)
          End Sub
      End Class
  End Class
End Class
