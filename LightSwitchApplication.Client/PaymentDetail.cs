/*
 * Client-side entity for one payment row: an Id key, a date, an amount and a non-nullable key to
 * its order row, with a reference to that order built on first read. The reference setter reads
 * its getter first to create the EntityRef, then stores the order and copies its Id into
 * PaymentDetail_OrderHeader. OrderHeader.FilterPaymentDetails reads that same key to list this row
 * under its order. Interface members forward to the public properties, and notifications reach the
 * host once Initialize has run.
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
	public sealed class PaymentDetail : Entity, LightSwitchApplication.PaymentDetail.DetailsClass.IImplementation
	{
		private int _Id;
		private DateTime _PaymentDate;
		private decimal _Amount;
		/// <summary>
		/// Not nullable, so a payment with no order is held as 0 rather than null.
		/// </summary>
		private int _PaymentDetail_OrderHeader;

		private EntityRef<OrderHeader> _OrderHeader;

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
		public DateTime PaymentDate
		{
			get
			{
				return this._PaymentDate;
			}
			set
			{
				if (this._PaymentDate != value)
				{
					this.RaiseDataMemberChanging("PaymentDate");
					this._PaymentDate = value;
					this.RaiseDataMemberChanged("PaymentDate");
				}
			}
		}

		[DataMember]
		public decimal Amount
		{
			get
			{
				return this._Amount;
			}
			set
			{
				// Decimal comparison by value: 5.0m over a stored 5m is no change and is not
				// stored.
				if (this._Amount != value)
				{
					this.RaiseDataMemberChanging("Amount");
					this._Amount = value;
					this.RaiseDataMemberChanged("Amount");
				}
			}
		}

		[DataMember]
		public int PaymentDetail_OrderHeader
		{
			get
			{
				return this._PaymentDetail_OrderHeader;
			}
			set
			{
				// Changing this key also moves the row between orders' PaymentDetails, because
				// each order's filter compares this value with its own Id.
				if (this._PaymentDetail_OrderHeader != value)
				{
					this.RaiseDataMemberChanging("PaymentDetail_OrderHeader");
					this._PaymentDetail_OrderHeader = value;
					this.RaiseDataMemberChanged("PaymentDetail_OrderHeader");
				}
			}
		}

		public OrderHeader OrderHeader
		{
			get
			{
				if (this._OrderHeader == null)
				{
					this._OrderHeader = new EntityRef<OrderHeader>(this, "OrderHeader", this.FilterOrderHeader);
				}
				return this._OrderHeader.Entity;
			}
			set
			{
				// Reading the getter builds _OrderHeader if needed, so the write below always
				// finds a field to set.
				OrderHeader previous = this.OrderHeader;
				if (previous != value)
				{
					this._OrderHeader.Entity = value;
					// An order with Id 5 writes 5. Null writes default(int), which is 0.
					this.PaymentDetail_OrderHeader = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("OrderHeader");
				}
			}
		}

		/// <summary>
		/// Matches the order whose Id equals the key. With key 0, only an order whose Id is 0 would
		/// match.
		/// </summary>
		private bool FilterOrderHeader(OrderHeader entity)
		{
			return entity.Id == this.PaymentDetail_OrderHeader;
		}

		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.PaymentDetail.DetailsClass.IImplementation.Id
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

		DateTime LightSwitchApplication.PaymentDetail.DetailsClass.IImplementation.PaymentDate
		{
			get
			{
				return this.PaymentDate;
			}
			set
			{
				this.PaymentDate = value;
			}
		}

		decimal LightSwitchApplication.PaymentDetail.DetailsClass.IImplementation.Amount
		{
			get
			{
				return this.Amount;
			}
			set
			{
				this.Amount = value;
			}
		}

		IEntityImplementation LightSwitchApplication.PaymentDetail.DetailsClass.IImplementation.OrderHeader
		{
			get
			{
				return this.OrderHeader;
			}
			set
			{
				// The cast lets null through to clear the link; any other IEntityImplementation
				// type throws InvalidCastException.
				this.OrderHeader = (OrderHeader)value;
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
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
