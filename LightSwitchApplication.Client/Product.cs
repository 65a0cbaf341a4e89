/*
 * Client-side entity for one product row, with an Id key, a name, and a collection of the orders
 * that point at it, built on first read. An order belongs to the collection when its nullable
 * OrderHeader_Product equals this Id, so orders with no product appear in no product's collection.
 * Interface members forward to the public properties, and property changes are forwarded to the
 * host after Initialize.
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
	public sealed class Product : Entity, LightSwitchApplication.Product.DetailsClass.IImplementation
	{
		private int _Id;
		private string _Name;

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
		public string Name
		{
			get
			{
				return this._Name;
			}
			set
			{
				// Only a different string, including null versus empty, makes the changing and
				// changed calls.
				if (this._Name != value)
				{
					this.RaiseDataMemberChanging("Name");
					this._Name = value;
					this.RaiseDataMemberChanged("Name");
				}
			}
		}

		public EntityCollection<OrderHeader> OrderHeaders
		{
			get
			{
				if (this._OrderHeaders == null)
				{
					this._OrderHeaders = new EntityCollection<OrderHeader>(this, "OrderHeaders", this.FilterOrderHeaders);
				}
				return this._OrderHeaders;
			}
		}

		/// <summary>
		/// OrderHeader_Product is int?, so the comparison is lifted and a null key never equals
		/// this Id. With Id 4, only orders whose key is 4 are included.
		/// </summary>
		private bool FilterOrderHeaders(OrderHeader entity)
		{
			return entity.OrderHeader_Product == this.Id;
		}

		/// <summary>
		/// The boxed key serves as this entity's identity.
		/// </summary>
		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.Product.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.Product.DetailsClass.IImplementation.Name
		{
			get
			{
				return this.Name;
			}
			set
			{
				this.Name = value;
			}
		}

		/// <summary>
		/// Non-generic view with no setter, backed by the same collection as OrderHeaders.
		/// </summary>
		System.Collections.IEnumerable LightSwitchApplication.Product.DetailsClass.IImplementation.OrderHeaders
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
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
