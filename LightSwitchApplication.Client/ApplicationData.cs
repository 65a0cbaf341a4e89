/*
 * Defines the client side of the ApplicationData data service. A WCF service contract pairs a
 * Begin and an End method for each server query, and adds a change-submission call and two
 * permission checks. An entity container registers twelve client entity sets, typed properties
 * read those sets, and a factory builds entity instances by type. The constructor binds the
 * contract to a relative .svc address and hands it to the LightSwitch DomainContext base, and the
 * two overrides give that base its container and its new entities. Any entity type added later has
 * to appear consistently in the contract, the container, the properties and the factory.
 */
using System;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Diagnostics;
using System.ServiceModel;
using System.ServiceModel.DomainServices.Client;
using System.ServiceModel.Web;
using LightSwitchApplication;
using Microsoft.LightSwitch;
namespace LightSwitchApplication.Implementation
{
	/// <summary>
	/// Keeps no fields of its own. Every entity list is read from the EntityContainer that the base
	/// class holds, and that container is produced by the CreateEntityContainer override below.
	/// DebuggerNonUserCode makes the debugger step over these members by default, so breakpoints
	/// inside them are skipped unless that setting is turned off.
	/// </summary>
	[DebuggerNonUserCode, GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	public class ApplicationData : Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext
	{
		/// <summary>
		/// Describes the messages exchanged with the server's domain service. AsyncPattern = true
		/// makes WCF treat each Begin/End pair as one asynchronous operation. The Begin method
		/// takes the operation's arguments plus an AsyncCallback and a state object. The End method
		/// must be given the same IAsyncResult that Begin returned, and it yields the typed result
		/// or throws the server's fault. Every query puts frameworkOperators before its own
		/// arguments.
		/// </summary>
		[ServiceContract]
		public interface IApplicationDataContract
		{
			/// <summary>
			/// The Action and ReplyAction strings name the request message and its matching
			/// Response message, and they must equal the server contract's values exactly or the
			/// call cannot be dispatched. WebGet sends the call as an HTTP GET, so
			/// frameworkOperators and the nullable Id travel as query-string values bound by
			/// parameter name. The FaultContract lets server errors arrive as typed
			/// DomainServiceFault messages.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Sources_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Sources_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Sources_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSources_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			/// <summary>
			/// Completes BeginSources_Single. The answer is wrapped in the same
			/// QueryResult&lt;Source&gt; type the keyed and _All queries use, so callers read it
			/// the same way whatever the query.
			/// </summary>
			QueryResult<Source> EndSources_Single(IAsyncResult result);

			/// <summary>
			/// Takes the same frameworkOperators and Id as Sources_Single and returns the same
			/// QueryResult&lt;Source&gt; shape. The two differ only in the server operation their
			/// Action strings name, so any difference in how a missing Id is handled lives on the
			/// server, not in this client.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Sources_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Sources_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Sources_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSources_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Source> EndSources_SingleOrDefault(IAsyncResult result);

			/// <summary>
			/// Unlike the keyed lookups, the _All queries take no key, and frameworkOperators is
			/// their only argument before the callback and state. The client therefore passes no
			/// filter value of its own in these calls.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Sources_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Sources_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Sources_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSources_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Source> EndSources_All(IAsyncResult result);

			/// <summary>
			/// From here on, the same Single, SingleOrDefault and All triple repeats for each
			/// entity type, in the order the container registers them. Each triple has its own
			/// Action strings and its own typed QueryResult, and only the names change between
			/// triples.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Destinations_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDestinations_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Destination> EndDestinations_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Destinations_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDestinations_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Destination> EndDestinations_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Destinations_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Destinations_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDestinations_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Destination> EndDestinations_All(IAsyncResult result);

			/// <summary>
			/// CityList rows can come back from this triple and also from CitybyState further down.
			/// Both return CityList entities, the type for which the container keeps its single
			/// CityList set.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/CityLists_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCityLists_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<CityList> EndCityLists_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/CityLists_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCityLists_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<CityList> EndCityLists_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/CityLists_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/CityLists_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCityLists_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<CityList> EndCityLists_All(IAsyncResult result);

			/// <summary>
			/// StateList rows are also returned by StateByCity, whose parameter is named Id as
			/// well. Check which key the server expects before reusing a value from one of these
			/// queries in the other.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/StateLists_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginStateLists_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<StateList> EndStateLists_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/StateLists_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginStateLists_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<StateList> EndStateLists_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/StateLists_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/StateLists_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginStateLists_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<StateList> EndStateLists_All(IAsyncResult result);

			/// <summary>
			/// TruckOwner results can also come from SearchTruckOwner and OwnerByCarrier, so more
			/// than one query feeds the same entity type.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginTruckOwners_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<TruckOwner> EndTruckOwners_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginTruckOwners_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<TruckOwner> EndTruckOwners_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/TruckOwners_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginTruckOwners_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<TruckOwner> EndTruckOwners_All(IAsyncResult result);

			/// <summary>
			/// Carrier has the most alternate queries in this contract: SearchCarrier,
			/// CarriersByOwner and AllCarrier all return QueryResult&lt;Carrier&gt; as well.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Carriers_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCarriers_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndCarriers_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Carriers_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCarriers_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndCarriers_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Carriers_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Carriers_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCarriers_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndCarriers_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Drivers_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDrivers_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Driver> EndDrivers_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Drivers_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDrivers_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Driver> EndDrivers_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Drivers_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Drivers_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginDrivers_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Driver> EndDrivers_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Products_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Products_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Products_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginProducts_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Products_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginProducts_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/Products_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/Products_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/Products_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginProducts_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<Product> EndProducts_All(IAsyncResult result);

			/// <summary>
			/// OrderHeader rows are also reachable through SearchOrder, which filters on many
			/// optional fields instead of a single key.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginOrderHeaders_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<OrderHeader> EndOrderHeaders_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginOrderHeaders_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<OrderHeader> EndOrderHeaders_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/OrderHeaders_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginOrderHeaders_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<OrderHeader> EndOrderHeaders_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginPaymentDetails_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<PaymentDetail> EndPaymentDetails_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginPaymentDetails_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<PaymentDetail> EndPaymentDetails_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/PaymentDetails_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginPaymentDetails_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<PaymentDetail> EndPaymentDetails_All(IAsyncResult result);

			/// <summary>
			/// A custom query, not part of a Single/SingleOrDefault/All triple. It returns CityList
			/// rows for a nullable StateListId. Because the parameter is int?, callers may pass
			/// null, and what that yields is decided by the server query, not here.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/CitybyState", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/CitybyStateResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/CitybyStateDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCitybyState(string frameworkOperators, int? StateListId, AsyncCallback callback, object asyncState);

			QueryResult<CityList> EndCitybyState(IAsyncResult result);

			/// <summary>
			/// Takes three string criteria, any of which may be null because they are reference
			/// types. How null or empty criteria are matched is up to the server query. The results
			/// load as Source entities, the same type Sources_All returns.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SearchSource", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SearchSourceResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SearchSourceDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSearchSource(string frameworkOperators, string SourceCompany, string City, string State, AsyncCallback callback, object asyncState);

			QueryResult<Source> EndSearchSource(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SearchDestination", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SearchDestinationResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SearchDestinationDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSearchDestination(string frameworkOperators, string DestinationCompany, string City, string State, AsyncCallback callback, object asyncState);

			QueryResult<Destination> EndSearchDestination(IAsyncResult result);

			/// <summary>
			/// Its FirstName parameter is separate from SearchTruckOwner's FirstName, although the
			/// names are alike. Parameter names must stay equal to the server query's parameter
			/// names, because WebGet binds the query-string values by name.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SearchCarrier", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SearchCarrierResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SearchCarrierDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSearchCarrier(string frameworkOperators, string RegistrationNumber, string FirstName, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndSearchCarrier(IAsyncResult result);

			/// <summary>
			/// Returns TruckOwner rows filtered by two optional strings. Changing the order or the
			/// names of these parameters changes the GET request, and the server's signature would
			/// have to change with it.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SearchTruckOwner", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SearchTruckOwnerResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SearchTruckOwnerDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSearchTruckOwner(string frameworkOperators, string FirstName, string LastName, AsyncCallback callback, object asyncState);

			QueryResult<TruckOwner> EndSearchTruckOwner(IAsyncResult result);

			/// <summary>
			/// Carries the widest filter in the contract: two nullable DateTime values named as an
			/// order-date range, followed by five strings for source, destination, registration and
			/// name criteria. Every argument is nullable by type, so a call with all nulls is legal
			/// on the client side, and each value, dates included, is serialized into the GET query
			/// string.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SearchOrder", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SearchOrderResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SearchOrderDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSearchOrder(string frameworkOperators, DateTime? OrderDateFrom, DateTime? OrderDateTo, string SourceCompany, string DestinationCompany, string RegistrationNumber, string FirstName, string LastName, AsyncCallback callback, object asyncState);

			QueryResult<OrderHeader> EndSearchOrder(IAsyncResult result);

			/// <summary>
			/// Returns Carrier rows for a nullable OwnerId. By name it is the counterpart of
			/// OwnerByCarrier below, which returns TruckOwner rows for an Id.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/CarriersByOwner", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/CarriersByOwnerResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/CarriersByOwnerDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginCarriersByOwner(string frameworkOperators, int? OwnerId, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndCarriersByOwner(IAsyncResult result);

			/// <summary>
			/// Despite its name, it takes a RegistrationNumber argument, so it is a filtered query.
			/// It is distinct from the parameterless Carriers_All.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/AllCarrier", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/AllCarrierResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/AllCarrierDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginAllCarrier(string frameworkOperators, string RegistrationNumber, AsyncCallback callback, object asyncState);

			QueryResult<Carrier> EndAllCarrier(IAsyncResult result);

			/// <summary>
			/// Returns TruckOwner rows for a nullable Id, in the same QueryResult shape as the
			/// TruckOwners_All query.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/OwnerByCarrier", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/OwnerByCarrierResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/OwnerByCarrierDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginOwnerByCarrier(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<TruckOwner> EndOwnerByCarrier(IAsyncResult result);

			/// <summary>
			/// Returns StateList rows for a nullable parameter named Id rather than a city-specific
			/// name, so what that value refers to is fixed by the server query.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/StateByCity", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/StateByCityResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/StateByCityDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginStateByCity(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<StateList> EndStateByCity(IAsyncResult result);

			/// <summary>
			/// The invoice header and detail types come after the custom queries but follow the
			/// same keyed and _All triple as the earlier entity types.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceHeaders_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceHeader> EndInvoiceHeaders_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceHeaders_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceHeader> EndInvoiceHeaders_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceHeaders_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceHeaders_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceHeader> EndInvoiceHeaders_All(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_Single", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_SingleResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_SingleDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceDetails_Single(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceDetail> EndInvoiceDetails_Single(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_SingleOrDefault", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_SingleOrDefaultResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_SingleOrDefaultDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceDetails_SingleOrDefault(string frameworkOperators, int? Id, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceDetail> EndInvoiceDetails_SingleOrDefault(IAsyncResult result);

			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_All", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_AllResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/InvoiceDetails_AllDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginInvoiceDetails_All(string frameworkOperators, AsyncCallback callback, object asyncState);

			QueryResult<InvoiceDetail> EndInvoiceDetails_All(IAsyncResult result);

			/// <summary>
			/// The only operation without WebGet, so it is sent as an HTTP POST with the whole
			/// change set in the message body rather than in the URI. Every insert, update and
			/// delete pending on the client goes to the server as one batch of ChangeSetEntry
			/// items.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/SubmitChanges", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/SubmitChangesResponse")]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/SubmitChangesDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult BeginSubmitChanges(IEnumerable<ChangeSetEntry> changeSet, AsyncCallback callback, object asyncState);

			/// <summary>
			/// Returns the ChangeSetEntry items as processed by the server. The base context can
			/// then match each entry back to its client entity to apply values set by the server or
			/// to report per-entry validation errors and conflicts.
			/// </summary>
			IEnumerable<ChangeSetEntry> EndSubmitChanges(IAsyncResult result);

			/// <summary>
			/// Asks the server about one entity set, identified only by the string entitySetName.
			/// The name is not checked on the client, so it must equal the server's set name.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformation", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformationResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/__GetEntitySetCanInformationDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult Begin__GetEntitySetCanInformation(string entitySetName, AsyncCallback callback, object asyncState);

			/// <summary>
			/// The answer is a plain int, and this contract gives its values no meaning of their
			/// own, so they have to be read the way the server defines them.
			/// </summary>
			int End__GetEntitySetCanInformation(IAsyncResult result);

			/// <summary>
			/// Takes an operation name as free text in the GET query string and returns a bool from
			/// End__CanExecuteOperation. As with the entity-set check, a misspelled name is not
			/// caught on the client.
			/// </summary>
			[OperationContract(AsyncPattern = true, Action = "http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperation", ReplyAction = "http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperationResponse")]
			[WebGet]
			[FaultContract(typeof(DomainServiceFault), Action = "http://tempuri.org/ApplicationDataDomainService/__CanExecuteOperationDomainServiceFault", Name = "DomainServiceFault", Namespace = "DomainServices")]
			IAsyncResult Begin__CanExecuteOperation(string operationName, AsyncCallback callback, object asyncState);

			bool End__CanExecuteOperation(IAsyncResult result);
		}

		/// <summary>
		/// Registers the client entity sets that the base context tracks. A type left out of this
		/// constructor has no set, so the GetEntitySet calls in the properties below fail for it,
		/// and loaded or new entities of that type have no set to join. Being internal and sealed,
		/// it is created here only through CreateEntityContainer.
		/// </summary>
		internal sealed class ApplicationDataEntityContainer : EntityContainer
		{
			public ApplicationDataEntityContainer()
			{
				// EntitySetOperations.All permits adding, editing and removing on each of these
				// sets. The container therefore never blocks a local change, and whether the
				// server accepts the change is settled only when SubmitChanges runs.
				base.CreateEntitySet<Source>(EntitySetOperations.All);
				base.CreateEntitySet<Destination>(EntitySetOperations.All);
				base.CreateEntitySet<CityList>(EntitySetOperations.All);
				base.CreateEntitySet<StateList>(EntitySetOperations.All);
				base.CreateEntitySet<TruckOwner>(EntitySetOperations.All);
				base.CreateEntitySet<Carrier>(EntitySetOperations.All);
				base.CreateEntitySet<Driver>(EntitySetOperations.All);
				base.CreateEntitySet<Product>(EntitySetOperations.All);
				base.CreateEntitySet<OrderHeader>(EntitySetOperations.All);
				base.CreateEntitySet<PaymentDetail>(EntitySetOperations.All);
				base.CreateEntitySet<InvoiceHeader>(EntitySetOperations.All);
				// The twelfth and last registration, in the same order as the entity types appear
				// in the contract. Adding an entity type means adding a line here as well as its
				// accessor and factory branch.
				base.CreateEntitySet<InvoiceDetail>(EntitySetOperations.All);
			}
		}

		/// <summary>
		/// Each EntityList property looks up its set in the container on every read and never
		/// caches it. Every read therefore returns the set of whatever container the base holds at
		/// that moment.
		/// </summary>
		public EntitySet<Source> SourceEntityList
		{
			get
			{
				// Throws if Source was not registered in ApplicationDataEntityContainer, because
				// GetEntitySet only finds sets created in that constructor.
				return this.EntityContainer.GetEntitySet<Source>();
			}
		}

		public EntitySet<Destination> DestinationEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<Destination>();
			}
		}

		public EntitySet<CityList> CityListEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<CityList>();
			}
		}

		public EntitySet<StateList> StateListEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<StateList>();
			}
		}

		public EntitySet<TruckOwner> TruckOwnerEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<TruckOwner>();
			}
		}

		public EntitySet<Carrier> CarrierEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<Carrier>();
			}
		}

		public EntitySet<Driver> DriverEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<Driver>();
			}
		}

		public EntitySet<Product> ProductEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<Product>();
			}
		}

		public EntitySet<OrderHeader> OrderHeaderEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<OrderHeader>();
			}
		}

		public EntitySet<PaymentDetail> PaymentDetailEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<PaymentDetail>();
			}
		}

		public EntitySet<InvoiceHeader> InvoiceHeaderEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<InvoiceHeader>();
			}
		}

		public EntitySet<InvoiceDetail> InvoiceDetailEntityList
		{
			get
			{
				return this.EntityContainer.GetEntitySet<InvoiceDetail>();
			}
		}

		/// <summary>
		/// CreateWcfDomainClient wraps IApplicationDataContract around a relative .svc address. The
		/// address is resolved against a base location instead of being fixed, and the file name
		/// must match the hosted service endpoint. The dataService argument is passed straight
		/// through to the base without checks here.
		/// </summary>
		public ApplicationData(IDataService dataService) : base(dataService, Microsoft.LightSwitch.ClientGenerated.Implementation.DomainContext.CreateWcfDomainClient<ApplicationData.IApplicationDataContract>(new Uri("LightSwitchApplication-Implementation-ApplicationDataDomainService.svc", UriKind.Relative)))
		{
		}

		/// <summary>
		/// Returns a fresh ApplicationDataEntityContainer on each call, so all twelve sets are
		/// created new every time the base asks for one.
		/// </summary>
		protected override EntityContainer CreateEntityContainer()
		{
			return new ApplicationData.ApplicationDataEntityContainer();
		}

		/// <summary>
		/// Maps the requested entity type to a new instance by exact Type equality, checked in
		/// container order. For T = Carrier, the first five comparisons fail and the sixth returns
		/// new Carrier(). A derived type does not equal its base type, so it matches no branch,
		/// just like an unlisted type.
		/// </summary>
		protected override Microsoft.LightSwitch.Internal.IEntityImplementation CreateEntityImplementation<T>()
		{
			if (typeof(T).Equals(typeof(Source)))
			{
				return new Source();
			}
			if (typeof(T).Equals(typeof(Destination)))
			{
				return new Destination();
			}
			if (typeof(T).Equals(typeof(CityList)))
			{
				return new CityList();
			}
			if (typeof(T).Equals(typeof(StateList)))
			{
				return new StateList();
			}
			if (typeof(T).Equals(typeof(TruckOwner)))
			{
				return new TruckOwner();
			}
			if (typeof(T).Equals(typeof(Carrier)))
			{
				return new Carrier();
			}
			if (typeof(T).Equals(typeof(Driver)))
			{
				return new Driver();
			}
			if (typeof(T).Equals(typeof(Product)))
			{
				return new Product();
			}
			if (typeof(T).Equals(typeof(OrderHeader)))
			{
				return new OrderHeader();
			}
			if (typeof(T).Equals(typeof(PaymentDetail)))
			{
				return new PaymentDetail();
			}
			if (typeof(T).Equals(typeof(InvoiceHeader)))
			{
				return new InvoiceHeader();
			}
			if (typeof(T).Equals(typeof(InvoiceDetail)))
			{
				return new InvoiceDetail();
			}
			// Reached only when T is none of the twelve listed types, so the caller receives null
			// instead of an entity implementation.
			return null;
		}
	}
}
