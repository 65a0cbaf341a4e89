/*
 * Client-side entity for one invoice: an integer key, three dates, four amounts and an optional
 * key of a Carrier. Every setter raises changing and changed notifications only when the value
 * differs. The Carrier reference is found lazily through a filter on that key, and setting it
 * rewrites the key. Two child collections gather the InvoiceDetail payments and OrderHeader orders
 * whose own invoice key equals this Id. The explicit interface members forward to the public
 * properties and expose the collections as plain IEnumerable, and property-changed names are
 * passed on to the host given to Initialize.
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
	[DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
	[DebuggerNonUserCode, GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	public sealed class InvoiceHeader : Entity, LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation
	{
		private int _Id;
		private DateTime _InvoiceDate;
		private DateTime _FromDate;
		private DateTime _ToDate;
		private decimal _InvoiceTotal;
		private decimal _Advance;
		/// <summary>
		/// The only nullable amount. Null means no adjustment was recorded, which is distinct from
		/// 0.
		/// </summary>
		private decimal? _Adjustment;
		/// <summary>
		/// Stored as given. Nothing in this class computes it from InvoiceTotal, Advance or
		/// Adjustment.
		/// </summary>
		private decimal _NetRemaining;
		/// <summary>
		/// Optional carrier key. While it is null FilterCarrier matches nothing, because int ==
		/// null int? yields false.
		/// </summary>
		private int? _InvoiceHeader_Carrier;

		private EntityRef<Carrier> _Carrier;
		private EntityCollection<InvoiceDetail> _InvoiceDetails;
		private EntityCollection<OrderHeader> _OrderHeaders;

		private IEntityImplementationHost __host;

		[DataMember, Key]
		public int Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				if (this._Id != value)
				{
					this.RaiseDataMemberChanging("Id");
					this._Id = value;
					this.RaiseDataMemberChanged("Id");
				}
			}
		}

		[DataMember]
		public DateTime InvoiceDate
		{
			get
			{
				return this._InvoiceDate;
			}
			set
			{
				if (this._InvoiceDate != value)
				{
					this.RaiseDataMemberChanging("InvoiceDate");
					this._InvoiceDate = value;
					this.RaiseDataMemberChanged("InvoiceDate");
				}
			}
		}

		[DataMember]
		public DateTime FromDate
		{
			get
			{
				return this._FromDate;
			}
			set
			{
				if (this._FromDate != value)
				{
					this.RaiseDataMemberChanging("FromDate");
					this._FromDate = value;
					this.RaiseDataMemberChanged("FromDate");
				}
			}
		}

		[DataMember]
		public DateTime ToDate
		{
			get
			{
				return this._ToDate;
			}
			set
			{
				if (this._ToDate != value)
				{
					this.RaiseDataMemberChanging("ToDate");
					this._ToDate = value;
					this.RaiseDataMemberChanged("ToDate");
				}
			}
		}

		[DataMember]
		public decimal InvoiceTotal
		{
			get
			{
				return this._InvoiceTotal;
			}
			set
			{
				if (this._InvoiceTotal != value)
				{
					this.RaiseDataMemberChanging("InvoiceTotal");
					this._InvoiceTotal = value;
					this.RaiseDataMemberChanged("InvoiceTotal");
				}
			}
		}

		[DataMember]
		public decimal Advance
		{
			get
			{
				return this._Advance;
			}
			set
			{
				if (this._Advance != value)
				{
					this.RaiseDataMemberChanging("Advance");
					this._Advance = value;
					this.RaiseDataMemberChanged("Advance");
				}
			}
		}

		[DataMember]
		public decimal? Adjustment
		{
			get
			{
				return this._Adjustment;
			}
			set
			{
				// Lifted comparison: null against null counts as equal, null against 0 counts as a
				// change, and 5.0 against 5.00 counts as equal.
				if (this._Adjustment != value)
				{
					this.RaiseDataMemberChanging("Adjustment");
					this._Adjustment = value;
					this.RaiseDataMemberChanged("Adjustment");
				}
			}
		}

		[DataMember]
		public decimal NetRemaining
		{
			get
			{
				return this._NetRemaining;
			}
			set
			{
				if (this._NetRemaining != value)
				{
					this.RaiseDataMemberChanging("NetRemaining");
					this._NetRemaining = value;
					this.RaiseDataMemberChanged("NetRemaining");
				}
			}
		}

		[DataMember]
		public int? InvoiceHeader_Carrier
		{
			get
			{
				return this._InvoiceHeader_Carrier;
			}
			set
			{
				if (this._InvoiceHeader_Carrier != value)
				{
					this.RaiseDataMemberChanging("InvoiceHeader_Carrier");
					this._InvoiceHeader_Carrier = value;
					this.RaiseDataMemberChanged("InvoiceHeader_Carrier");
				}
			}
		}

		public Carrier Carrier
		{
			get
			{
				if (this._Carrier == null)
				{
					// Created on first read and bound to this instance's filter.
					this._Carrier = new EntityRef<Carrier>(this, "Carrier", this.FilterCarrier);
				}
				return this._Carrier.Entity;
			}
			set
			{
				// Reading the getter first guarantees _Carrier exists before its Entity is
				// assigned.
				Carrier previous = this.Carrier;
				if (previous != value)
				{
					this._Carrier.Entity = value;
					// Assigning a carrier with Id 9 stores 9. Assigning null stores null, so the
					// key can truly record "no carrier".
					this.InvoiceHeader_Carrier = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("Carrier");
				}
			}
		}

		private bool FilterCarrier(Carrier entity)
		{
			return entity.Id == this.InvoiceHeader_Carrier;
		}

		public EntityCollection<InvoiceDetail> InvoiceDetails
		{
			get
			{
				if (this._InvoiceDetails == null)
				{
					// Built on first read. Membership follows FilterInvoiceDetails, so a payment
					// belongs here exactly while its InvoiceDetail_InvoiceHeader equals this Id.
					this._InvoiceDetails = new EntityCollection<InvoiceDetail>(this, "InvoiceDetails", this.FilterInvoiceDetails);
				}
				return this._InvoiceDetails;
			}
		}

		private bool FilterInvoiceDetails(InvoiceDetail entity)
		{
			// The comparison uses the current Id, so changing Id also changes which payments and
			// orders the two collections match.
			return entity.InvoiceDetail_InvoiceHeader == this.Id;
		}

		public EntityCollection<OrderHeader> OrderHeaders
		{
			get
			{
				if (this._OrderHeaders == null)
				{
					// An order belongs here through OrderHeader_InvoiceHeader, a key separate from
					// the OrderHeader_Destination key that a Destination's OrderHeaders collection
					// uses.
					this._OrderHeaders = new EntityCollection<OrderHeader>(this, "OrderHeaders", this.FilterOrderHeaders);
				}
				return this._OrderHeaders;
			}
		}

		private bool FilterOrderHeaders(OrderHeader entity)
		{
			return entity.OrderHeader_InvoiceHeader == this.Id;
		}

		public override object GetIdentity()
		{
			// Returns the [Key] value, boxed, as this entity's identity.
			return this._Id;
		}

		int LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.Id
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

		DateTime LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.InvoiceDate
		{
			get
			{
				return this.InvoiceDate;
			}
			set
			{
				this.InvoiceDate = value;
			}
		}

		DateTime LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.FromDate
		{
			get
			{
				return this.FromDate;
			}
			set
			{
				this.FromDate = value;
			}
		}

		DateTime LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.ToDate
		{
			get
			{
				return this.ToDate;
			}
			set
			{
				this.ToDate = value;
			}
		}

		decimal LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.InvoiceTotal
		{
			get
			{
				return this.InvoiceTotal;
			}
			set
			{
				this.InvoiceTotal = value;
			}
		}

		decimal LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.Advance
		{
			get
			{
				return this.Advance;
			}
			set
			{
				this.Advance = value;
			}
		}

		decimal? LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.Adjustment
		{
			get
			{
				return this.Adjustment;
			}
			set
			{
				this.Adjustment = value;
			}
		}

		decimal LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.NetRemaining
		{
			get
			{
				return this.NetRemaining;
			}
			set
			{
				this.NetRemaining = value;
			}
		}

		IEntityImplementation LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.Carrier
		{
			get
			{
				return this.Carrier;
			}
			set
			{
				// This is a direct cast, so null is accepted and any other implementation type
				// throws InvalidCastException.
				this.Carrier = (Carrier)value;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.InvoiceDetails
		{
			get
			{
				// The interface has only a getter, so the collection can be enumerated through it
				// but not replaced.
				return this.InvoiceDetails;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.InvoiceHeader.DetailsClass.IImplementation.OrderHeaders
		{
			get
			{
				return this.OrderHeaders;
			}
		}

		IEntityImplementationHost IEntityImplementation.Host
		{
			get
			{
				return this.__host;
			}
		}

		void IEntityImplementation.Initialize(IEntityImplementationHost host)
		{
			this.__host = host;
		}

		protected override void OnPropertyChanged(PropertyChangedEventArgs e)
		{
			base.OnPropertyChanged(e);
			// The host is null until Initialize assigns it, so earlier notifications reach only
			// the base class listeners.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
