/*
 * Client-side entity for one payment against an invoice: an integer key, a paid date and amount, a
 * payer, optional cheque date and details, and a required key of the InvoiceHeader. Each setter
 * raises changing and changed notifications only when the value differs. The InvoiceHeader
 * reference is found lazily through a filter on that key, and setting it rewrites the key. An
 * InvoiceHeader lists this payment in its InvoiceDetails while the key equals its Id. The explicit
 * interface members forward to the public properties, and property-changed names are passed on to
 * the host given to Initialize.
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
	public sealed class InvoiceDetail : Entity, LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation
	{
		private int _Id;
		/// <summary>
		/// Required date, unlike ChequeDate, which may be null.
		/// </summary>
		private DateTime _PaidDate;
		private decimal _PaidAmount;
		private string _PaidBy;
		private DateTime? _ChequeDate;
		private string _ChequeDetails;
		/// <summary>
		/// Required key of the owning InvoiceHeader. A plain int, so clearing the reference stores
		/// 0.
		/// </summary>
		private int _InvoiceDetail_InvoiceHeader;

		private EntityRef<InvoiceHeader> _InvoiceHeader;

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
		public DateTime PaidDate
		{
			get
			{
				return this._PaidDate;
			}
			set
			{
				// DateTime equality compares ticks only, so a value that differs only in Kind
				// raises no notification.
				if (this._PaidDate != value)
				{
					this.RaiseDataMemberChanging("PaidDate");
					this._PaidDate = value;
					this.RaiseDataMemberChanged("PaidDate");
				}
			}
		}

		[DataMember]
		public decimal PaidAmount
		{
			get
			{
				return this._PaidAmount;
			}
			set
			{
				// Decimal equality ignores scale, so changing 1.0 to 1.00 counts as no change and
				// raises nothing.
				if (this._PaidAmount != value)
				{
					this.RaiseDataMemberChanging("PaidAmount");
					this._PaidAmount = value;
					this.RaiseDataMemberChanged("PaidAmount");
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
		public DateTime? ChequeDate
		{
			get
			{
				return this._ChequeDate;
			}
			set
			{
				// Lifted comparison: null against null counts as equal and raises nothing, while
				// null against any date counts as a change.
				if (this._ChequeDate != value)
				{
					this.RaiseDataMemberChanging("ChequeDate");
					this._ChequeDate = value;
					this.RaiseDataMemberChanged("ChequeDate");
				}
			}
		}

		[DataMember]
		public string ChequeDetails
		{
			get
			{
				return this._ChequeDetails;
			}
			set
			{
				if (this._ChequeDetails != value)
				{
					this.RaiseDataMemberChanging("ChequeDetails");
					this._ChequeDetails = value;
					this.RaiseDataMemberChanged("ChequeDetails");
				}
			}
		}

		[DataMember]
		public int InvoiceDetail_InvoiceHeader
		{
			get
			{
				return this._InvoiceDetail_InvoiceHeader;
			}
			set
			{
				if (this._InvoiceDetail_InvoiceHeader != value)
				{
					this.RaiseDataMemberChanging("InvoiceDetail_InvoiceHeader");
					this._InvoiceDetail_InvoiceHeader = value;
					this.RaiseDataMemberChanged("InvoiceDetail_InvoiceHeader");
				}
			}
		}

		public InvoiceHeader InvoiceHeader
		{
			get
			{
				if (this._InvoiceHeader == null)
				{
					// Created on first read. The setter's call to this getter guarantees the
					// EntityRef exists before its Entity is assigned.
					this._InvoiceHeader = new EntityRef<InvoiceHeader>(this, "InvoiceHeader", this.FilterInvoiceHeader);
				}
				return this._InvoiceHeader.Entity;
			}
			set
			{
				InvoiceHeader previous = this.InvoiceHeader;
				if (previous != value)
				{
					this._InvoiceHeader.Entity = value;
					// Assigning a header with Id 4 stores 4. Assigning null stores 0, so
					// FilterInvoiceHeader then looks for a header whose Id is 0.
					this.InvoiceDetail_InvoiceHeader = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("InvoiceHeader");
				}
			}
		}

		private bool FilterInvoiceHeader(InvoiceHeader entity)
		{
			// Compares against the stored key, so setting InvoiceDetail_InvoiceHeader directly
			// also changes which header the reference resolves to.
			return entity.Id == this.InvoiceDetail_InvoiceHeader;
		}

		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.Id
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

		DateTime LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.PaidDate
		{
			get
			{
				return this.PaidDate;
			}
			set
			{
				this.PaidDate = value;
			}
		}

		decimal LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.PaidAmount
		{
			get
			{
				return this.PaidAmount;
			}
			set
			{
				this.PaidAmount = value;
			}
		}

		string LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.PaidBy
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

		DateTime? LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.ChequeDate
		{
			get
			{
				return this.ChequeDate;
			}
			set
			{
				this.ChequeDate = value;
			}
		}

		string LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.ChequeDetails
		{
			get
			{
				return this.ChequeDetails;
			}
			set
			{
				this.ChequeDetails = value;
			}
		}

		IEntityImplementation LightSwitchApplication.InvoiceDetail.DetailsClass.IImplementation.InvoiceHeader
		{
			get
			{
				return this.InvoiceHeader;
			}
			set
			{
				// This is a direct cast, so null is accepted and any other implementation type
				// throws InvalidCastException.
				this.InvoiceHeader = (InvoiceHeader)value;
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
			// The host is null until Initialize runs, so notifications raised before then reach
			// only the base class listeners.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
