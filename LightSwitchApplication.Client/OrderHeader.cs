/*
 * Client-side entity for one order row. It holds scalar order values, six nullable foreign keys
 * with a matching reference for each, and a collection of payment rows whose key points back here.
 * Each scalar setter compares the new value with the old one first. Only on a real change does it
 * wrap the field write in the base Entity's changing and changed calls. Each reference setter
 * reads its own getter first, which builds the EntityRef on first use, then stores the entity and
 * copies its Id into the key field, so the reference and the key stay in step. Explicit interface
 * members forward to these public properties, and change notifications reach the host once
 * Initialize has supplied one.
 */
using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Diagnostics;
using System.Runtime.Serialization;
using System.ServiceModel.DomainServices.Client;
using Microsoft.LightSwitch.Internal;
namespace LightSwitchApplication.Implementation
{
	/// <summary>
	/// The data contract namespace is part of every serialized member name, so it has to match the
	/// namespace the service side uses for this type or values will not deserialize.
	/// </summary>
	[DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
	[DebuggerNonUserCode, GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	public sealed class OrderHeader : Entity, LightSwitchApplication.OrderHeader.DetailsClass.IImplementation
	{
		/// <summary>
		/// Backing fields for the stored values. Write them only through the properties, or no
		/// changing or changed call is made and no listener is told.
		/// </summary>
		private int _Id;
		private string _OrderNumber;
		private DateTime _OrderDate;
		private string _OrderStatus;
		private DateTime _LoadDate;
		private DateTime _UnloadDate;
		private int _Quantity;
		private decimal _TotalCharge;
		private decimal _CommissionPercent;
		private decimal _CommissionAmount;
		private decimal _TDSPercent;
		private decimal _TDS;
		private decimal _NetAmount;
		private string _PaidBy;
		/// <summary>
		/// Nullable keys, where null means no related row. The reference setters write these, and
		/// the Filter methods read them whenever a reference is resolved.
		/// </summary>
		private int? _OrderHeader_Source;
		private int? _OrderHeader_Destination;
		private int? _OrderHeader_TruckOwner;
		private int? _OrderHeader_Carrier;
		private int? _OrderHeader_Product;
		private int? _OrderHeader_InvoiceHeader;

		/// <summary>
		/// These references and the collection below are built on first read of their property
		/// rather than at construction, so each field is null until then.
		/// </summary>
		private EntityRef<Source> _Source;
		private EntityRef<Destination> _Destination;
		private EntityRef<TruckOwner> _TruckOwner;
		private EntityRef<Carrier> _Carrier;
		private EntityRef<Product> _Product;
		private EntityRef<InvoiceHeader> _InvoiceHeader;
		private EntityCollection<PaymentDetail> _PaymentDetails;

		/// <summary>
		/// Set only by IEntityImplementation.Initialize. While it is null, OnPropertyChanged
		/// notifies the base listeners alone.
		/// </summary>
		private IEntityImplementationHost __host;

		/// <summary>
		/// Id is the key. GetIdentity returns its backing field, and FilterPaymentDetails compares
		/// each payment's key with it.
		/// </summary>
		[DataMember, Key]
		public int Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				// An equal value returns early, so assigning the current Id makes no changing or
				// changed call.
				if (this._Id != value)
				{
					// Changing is raised before the write and changed after it, so the base Entity
					// sees the old value before the new one; keep this order in every setter.
					this.RaiseDataMemberChanging("Id");
					this._Id = value;
					this.RaiseDataMemberChanged("Id");
				}
			}
		}

		[DataMember]
		public string OrderNumber
		{
			get
			{
				return this._OrderNumber;
			}
			set
			{
				// String != compares by value, so an equal string is ignored. Null and an empty
				// string still count as different, so switching between them raises a change.
				if (this._OrderNumber != value)
				{
					this.RaiseDataMemberChanging("OrderNumber");
					this._OrderNumber = value;
					this.RaiseDataMemberChanged("OrderNumber");
				}
			}
		}

		[DataMember]
		public DateTime OrderDate
		{
			get
			{
				return this._OrderDate;
			}
			set
			{
				// DateTime != compares ticks only, so a value that differs from the stored one
				// just in Kind counts as unchanged and is not stored.
				if (this._OrderDate != value)
				{
					this.RaiseDataMemberChanging("OrderDate");
					this._OrderDate = value;
					this.RaiseDataMemberChanged("OrderDate");
				}
			}
		}

		[DataMember]
		public string OrderStatus
		{
			get
			{
				return this._OrderStatus;
			}
			set
			{
				if (this._OrderStatus != value)
				{
					this.RaiseDataMemberChanging("OrderStatus");
					this._OrderStatus = value;
					this.RaiseDataMemberChanged("OrderStatus");
				}
			}
		}

		[DataMember]
		public DateTime LoadDate
		{
			get
			{
				return this._LoadDate;
			}
			set
			{
				if (this._LoadDate != value)
				{
					this.RaiseDataMemberChanging("LoadDate");
					this._LoadDate = value;
					this.RaiseDataMemberChanged("LoadDate");
				}
			}
		}

		[DataMember]
		public DateTime UnloadDate
		{
			get
			{
				return this._UnloadDate;
			}
			set
			{
				if (this._UnloadDate != value)
				{
					this.RaiseDataMemberChanging("UnloadDate");
					this._UnloadDate = value;
					this.RaiseDataMemberChanged("UnloadDate");
				}
			}
		}

		[DataMember]
		public int Quantity
		{
			get
			{
				return this._Quantity;
			}
			set
			{
				if (this._Quantity != value)
				{
					this.RaiseDataMemberChanging("Quantity");
					this._Quantity = value;
					this.RaiseDataMemberChanged("Quantity");
				}
			}
		}

		[DataMember]
		public decimal TotalCharge
		{
			get
			{
				return this._TotalCharge;
			}
			set
			{
				// Decimal != compares numeric value, so setting 10.50m over a stored 10.5m counts
				// as no change, and the stored scale stays as it was.
				if (this._TotalCharge != value)
				{
					this.RaiseDataMemberChanging("TotalCharge");
					this._TotalCharge = value;
					this.RaiseDataMemberChanged("TotalCharge");
				}
			}
		}

		[DataMember]
		public decimal CommissionPercent
		{
			get
			{
				return this._CommissionPercent;
			}
			set
			{
				if (this._CommissionPercent != value)
				{
					this.RaiseDataMemberChanging("CommissionPercent");
					this._CommissionPercent = value;
					this.RaiseDataMemberChanged("CommissionPercent");
				}
			}
		}

		[DataMember]
		public decimal CommissionAmount
		{
			get
			{
				return this._CommissionAmount;
			}
			set
			{
				if (this._CommissionAmount != value)
				{
					this.RaiseDataMemberChanging("CommissionAmount");
					this._CommissionAmount = value;
					this.RaiseDataMemberChanged("CommissionAmount");
				}
			}
		}

		[DataMember]
		public decimal TDSPercent
		{
			get
			{
				return this._TDSPercent;
			}
			set
			{
				if (this._TDSPercent != value)
				{
					this.RaiseDataMemberChanging("TDSPercent");
					this._TDSPercent = value;
					this.RaiseDataMemberChanged("TDSPercent");
				}
			}
		}

		[DataMember]
		public decimal TDS
		{
			get
			{
				return this._TDS;
			}
			set
			{
				if (this._TDS != value)
				{
					this.RaiseDataMemberChanging("TDS");
					this._TDS = value;
					this.RaiseDataMemberChanged("TDS");
				}
			}
		}

		[DataMember]
		public decimal NetAmount
		{
			get
			{
				return this._NetAmount;
			}
			set
			{
				if (this._NetAmount != value)
				{
					this.RaiseDataMemberChanging("NetAmount");
					this._NetAmount = value;
					this.RaiseDataMemberChanged("NetAmount");
				}
			}
		}

		[DataMember]
		public string PaidBy
		{
			get
			{
				return this._PaidBy;
			}
			set
			{
				if (this._PaidBy != value)
				{
					this.RaiseDataMemberChanging("PaidBy");
					this._PaidBy = value;
					this.RaiseDataMemberChanged("PaidBy");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_Source
		{
			get
			{
				return this._OrderHeader_Source;
			}
			set
			{
				// The comparison is lifted over int?. Going from null to 3 or from 3 to null is a
				// change; null to null is not.
				if (this._OrderHeader_Source != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_Source");
					this._OrderHeader_Source = value;
					this.RaiseDataMemberChanged("OrderHeader_Source");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_Destination
		{
			get
			{
				return this._OrderHeader_Destination;
			}
			set
			{
				if (this._OrderHeader_Destination != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_Destination");
					this._OrderHeader_Destination = value;
					this.RaiseDataMemberChanged("OrderHeader_Destination");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_TruckOwner
		{
			get
			{
				return this._OrderHeader_TruckOwner;
			}
			set
			{
				if (this._OrderHeader_TruckOwner != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_TruckOwner");
					this._OrderHeader_TruckOwner = value;
					this.RaiseDataMemberChanged("OrderHeader_TruckOwner");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_Carrier
		{
			get
			{
				return this._OrderHeader_Carrier;
			}
			set
			{
				if (this._OrderHeader_Carrier != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_Carrier");
					this._OrderHeader_Carrier = value;
					this.RaiseDataMemberChanged("OrderHeader_Carrier");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_Product
		{
			get
			{
				return this._OrderHeader_Product;
			}
			set
			{
				if (this._OrderHeader_Product != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_Product");
					this._OrderHeader_Product = value;
					this.RaiseDataMemberChanged("OrderHeader_Product");
				}
			}
		}

		[DataMember]
		public int? OrderHeader_InvoiceHeader
		{
			get
			{
				return this._OrderHeader_InvoiceHeader;
			}
			set
			{
				if (this._OrderHeader_InvoiceHeader != value)
				{
					this.RaiseDataMemberChanging("OrderHeader_InvoiceHeader");
					this._OrderHeader_InvoiceHeader = value;
					this.RaiseDataMemberChanged("OrderHeader_InvoiceHeader");
				}
			}
		}

		public Source Source
		{
			get
			{
				// The EntityRef is built on first read with FilterSource as its matcher, so the
				// entity returned depends on OrderHeader_Source at the moment of the read.
				if (this._Source == null)
				{
					this._Source = new EntityRef<Source>(this, "Source", this.FilterSource);
				}
				return this._Source.Entity;
			}
			set
			{
				// Reading the getter first is what creates _Source on first use. Without it, the
				// write to _Source.Entity below would hit a null field.
				Source previous = this.Source;
				if (previous != value)
				{
					this._Source.Entity = value;
					// Assigning a Source with Id 7 sets OrderHeader_Source to 7, which raises its
					// own changing and changed calls. Assigning null clears the key to null.
					this.OrderHeader_Source = (value != null) ? value.Id : default(int?);
					// Raised as a plain property change because only the key, not the reference,
					// is a data member.
					this.RaisePropertyChanged("Source");
				}
			}
		}

		/// <summary>
		/// OrderHeader_Source is int?, so a null key compares false against every Id and no Source
		/// matches. With key 7, only the Source whose Id is 7 matches.
		/// </summary>
		private bool FilterSource(Source entity)
		{
			return entity.Id == this.OrderHeader_Source;
		}

		public Destination Destination
		{
			get
			{
				if (this._Destination == null)
				{
					this._Destination = new EntityRef<Destination>(this, "Destination", this.FilterDestination);
				}
				return this._Destination.Entity;
			}
			set
			{
				Destination previous = this.Destination;
				// Same order as in Source: the getter call builds _Destination before its Entity
				// is written, and the key follows the assigned Id.
				if (previous != value)
				{
					this._Destination.Entity = value;
					this.OrderHeader_Destination = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("Destination");
				}
			}
		}

		private bool FilterDestination(Destination entity)
		{
			return entity.Id == this.OrderHeader_Destination;
		}

		public TruckOwner TruckOwner
		{
			get
			{
				if (this._TruckOwner == null)
				{
					this._TruckOwner = new EntityRef<TruckOwner>(this, "TruckOwner", this.FilterTruckOwner);
				}
				return this._TruckOwner.Entity;
			}
			set
			{
				TruckOwner previous = this.TruckOwner;
				if (previous != value)
				{
					this._TruckOwner.Entity = value;
					this.OrderHeader_TruckOwner = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("TruckOwner");
				}
			}
		}

		private bool FilterTruckOwner(TruckOwner entity)
		{
			return entity.Id == this.OrderHeader_TruckOwner;
		}

		public Carrier Carrier
		{
			get
			{
				if (this._Carrier == null)
				{
					this._Carrier = new EntityRef<Carrier>(this, "Carrier", this.FilterCarrier);
				}
				return this._Carrier.Entity;
			}
			set
			{
				Carrier previous = this.Carrier;
				if (previous != value)
				{
					this._Carrier.Entity = value;
					this.OrderHeader_Carrier = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("Carrier");
				}
			}
		}

		private bool FilterCarrier(Carrier entity)
		{
			return entity.Id == this.OrderHeader_Carrier;
		}

		public Product Product
		{
			get
			{
				if (this._Product == null)
				{
					this._Product = new EntityRef<Product>(this, "Product", this.FilterProduct);
				}
				return this._Product.Entity;
			}
			set
			{
				Product previous = this.Product;
				if (previous != value)
				{
					this._Product.Entity = value;
					// A Product with Id 4 stores 4 here, which also puts this order into that
					// product's OrderHeaders, since its filter compares this key with its own Id.
					this.OrderHeader_Product = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("Product");
				}
			}
		}

		private bool FilterProduct(Product entity)
		{
			return entity.Id == this.OrderHeader_Product;
		}

		public InvoiceHeader InvoiceHeader
		{
			get
			{
				if (this._InvoiceHeader == null)
				{
					this._InvoiceHeader = new EntityRef<InvoiceHeader>(this, "InvoiceHeader", this.FilterInvoiceHeader);
				}
				return this._InvoiceHeader.Entity;
			}
			set
			{
				// The getter call makes sure _InvoiceHeader exists before its Entity is assigned
				// below.
				InvoiceHeader previous = this.InvoiceHeader;
				if (previous != value)
				{
					this._InvoiceHeader.Entity = value;
					this.OrderHeader_InvoiceHeader = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("InvoiceHeader");
				}
			}
		}

		private bool FilterInvoiceHeader(InvoiceHeader entity)
		{
			return entity.Id == this.OrderHeader_InvoiceHeader;
		}

		/// <summary>
		/// Rows on the many side of the payment link. There is no setter; the same collection
		/// instance is returned on every read after the first.
		/// </summary>
		public EntityCollection<PaymentDetail> PaymentDetails
		{
			get
			{
				if (this._PaymentDetails == null)
				{
					this._PaymentDetails = new EntityCollection<PaymentDetail>(this, "PaymentDetails", this.FilterPaymentDetails);
				}
				return this._PaymentDetails;
			}
		}

		/// <summary>
		/// With Id 12, a payment whose PaymentDetail_OrderHeader is 12 is included. A payment whose
		/// key is 0 is left out unless this Id is 0.
		/// </summary>
		private bool FilterPaymentDetails(PaymentDetail entity)
		{
			return entity.PaymentDetail_OrderHeader == this.Id;
		}

		/// <summary>
		/// Returns the boxed backing field rather than the property, so entities of this type are
		/// told apart by Id alone.
		/// </summary>
		public override object GetIdentity()
		{
			return this._Id;
		}

		/// <summary>
		/// Explicit interface members forward to the public properties, so writes made through the
		/// interface take the same compare-and-notify path.
		/// </summary>
		int LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Id
		{
			get
			{
				return this.Id;
			}
			set
			{
				this.Id = value;
			}
		}

		string LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderNumber
		{
			get
			{
				return this.OrderNumber;
			}
			set
			{
				this.OrderNumber = value;
			}
		}

		DateTime LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderDate
		{
			get
			{
				return this.OrderDate;
			}
			set
			{
				this.OrderDate = value;
			}
		}

		string LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.OrderStatus
		{
			get
			{
				return this.OrderStatus;
			}
			set
			{
				this.OrderStatus = value;
			}
		}

		DateTime LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.LoadDate
		{
			get
			{
				return this.LoadDate;
			}
			set
			{
				this.LoadDate = value;
			}
		}

		DateTime LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.UnloadDate
		{
			get
			{
				return this.UnloadDate;
			}
			set
			{
				this.UnloadDate = value;
			}
		}

		int LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Quantity
		{
			get
			{
				return this.Quantity;
			}
			set
			{
				this.Quantity = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.TotalCharge
		{
			get
			{
				return this.TotalCharge;
			}
			set
			{
				this.TotalCharge = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.CommissionPercent
		{
			get
			{
				return this.CommissionPercent;
			}
			set
			{
				this.CommissionPercent = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.CommissionAmount
		{
			get
			{
				return this.CommissionAmount;
			}
			set
			{
				this.CommissionAmount = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.TDSPercent
		{
			get
			{
				return this.TDSPercent;
			}
			set
			{
				this.TDSPercent = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.TDS
		{
			get
			{
				return this.TDS;
			}
			set
			{
				this.TDS = value;
			}
		}

		decimal LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.NetAmount
		{
			get
			{
				return this.NetAmount;
			}
			set
			{
				this.NetAmount = value;
			}
		}

		string LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.PaidBy
		{
			get
			{
				return this.PaidBy;
			}
			set
			{
				this.PaidBy = value;
			}
		}

		/// <summary>
		/// The interface types references as IEntityImplementation and the setter casts back. Null
		/// passes the cast and clears the link, while an instance of another type throws
		/// InvalidCastException.
		/// </summary>
		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Source
		{
			get
			{
				return this.Source;
			}
			set
			{
				this.Source = (Source)value;
			}
		}

		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Destination
		{
			get
			{
				return this.Destination;
			}
			set
			{
				this.Destination = (Destination)value;
			}
		}

		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.TruckOwner
		{
			get
			{
				return this.TruckOwner;
			}
			set
			{
				this.TruckOwner = (TruckOwner)value;
			}
		}

		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Carrier
		{
			get
			{
				return this.Carrier;
			}
			set
			{
				this.Carrier = (Carrier)value;
			}
		}

		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.Product
		{
			get
			{
				return this.Product;
			}
			set
			{
				this.Product = (Product)value;
			}
		}

		IEntityImplementation LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.InvoiceHeader
		{
			get
			{
				return this.InvoiceHeader;
			}
			set
			{
				this.InvoiceHeader = (InvoiceHeader)value;
			}
		}

		/// <summary>
		/// Exposed only as a non-generic IEnumerable with no setter, backed by the same collection
		/// as PaymentDetails.
		/// </summary>
		System.Collections.IEnumerable LightSwitchApplication.OrderHeader.DetailsClass.IImplementation.PaymentDetails
		{
			get
			{
				return this.PaymentDetails;
			}
		}

		IEntityImplementationHost IEntityImplementation.Host
		{
			get
			{
				return this.__host;
			}
		}

		/// <summary>
		/// Stores the host that receives forwarded notifications. A later call replaces the earlier
		/// host.
		/// </summary>
		void IEntityImplementation.Initialize(IEntityImplementationHost host)
		{
			this.__host = host;
		}

		protected override void OnPropertyChanged(PropertyChangedEventArgs e)
		{
			// The base notification goes first, so this object's own listeners are updated before
			// the host hears the same property name.
			base.OnPropertyChanged(e);
			// Before Initialize there is no host, and only the base notification is raised.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
