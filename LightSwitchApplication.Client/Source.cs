/*
 * Client-side entity for one source row. It holds contact and address strings, two non-nullable
 * keys to city and state rows with a reference for each, and a collection of orders that point at
 * this row. Each reference setter reads its getter first so the EntityRef exists, then stores the
 * entity and copies its Id into the matching key, writing 0 when the reference is cleared. The
 * orders collection selects orders whose nullable OrderHeader_Source equals this Id, the reverse
 * side of OrderHeader.Source. Interface members forward to the public properties, and change
 * notifications reach the host once Initialize has supplied it.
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
	public sealed class Source : Entity, LightSwitchApplication.Source.DetailsClass.IImplementation
	{
		private int _Id;
		private string _SourceCompany;
		private string _Address1;
		private string _Address2;
		private string _Pin;
		private string _PrimaryPhone;
		private string _SecondaryPhone;
		private string _ContactPerson;
		private string _Email;
		/// <summary>
		/// Non-nullable keys, so an unset link is stored as 0, not null.
		/// </summary>
		private int _Source_CityList;
		private int _Source_StateList;

		/// <summary>
		/// Built by the CityList and StateList getters on first read and null until then.
		/// </summary>
		private EntityRef<CityList> _CityList;
		private EntityRef<StateList> _StateList;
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
		public string SourceCompany
		{
			get
			{
				return this._SourceCompany;
			}
			set
			{
				// Strings compare by value. Only a different string, including null versus empty,
				// raises the changing and changed calls.
				if (this._SourceCompany != value)
				{
					this.RaiseDataMemberChanging("SourceCompany");
					this._SourceCompany = value;
					this.RaiseDataMemberChanged("SourceCompany");
				}
			}
		}

		[DataMember]
		public string Address1
		{
			get
			{
				return this._Address1;
			}
			set
			{
				if (this._Address1 != value)
				{
					this.RaiseDataMemberChanging("Address1");
					this._Address1 = value;
					this.RaiseDataMemberChanged("Address1");
				}
			}
		}

		[DataMember]
		public string Address2
		{
			get
			{
				return this._Address2;
			}
			set
			{
				if (this._Address2 != value)
				{
					this.RaiseDataMemberChanging("Address2");
					this._Address2 = value;
					this.RaiseDataMemberChanged("Address2");
				}
			}
		}

		[DataMember]
		public string Pin
		{
			get
			{
				return this._Pin;
			}
			set
			{
				if (this._Pin != value)
				{
					this.RaiseDataMemberChanging("Pin");
					this._Pin = value;
					this.RaiseDataMemberChanged("Pin");
				}
			}
		}

		[DataMember]
		public string PrimaryPhone
		{
			get
			{
				return this._PrimaryPhone;
			}
			set
			{
				if (this._PrimaryPhone != value)
				{
					this.RaiseDataMemberChanging("PrimaryPhone");
					this._PrimaryPhone = value;
					this.RaiseDataMemberChanged("PrimaryPhone");
				}
			}
		}

		[DataMember]
		public string SecondaryPhone
		{
			get
			{
				return this._SecondaryPhone;
			}
			set
			{
				if (this._SecondaryPhone != value)
				{
					this.RaiseDataMemberChanging("SecondaryPhone");
					this._SecondaryPhone = value;
					this.RaiseDataMemberChanged("SecondaryPhone");
				}
			}
		}

		[DataMember]
		public string ContactPerson
		{
			get
			{
				return this._ContactPerson;
			}
			set
			{
				if (this._ContactPerson != value)
				{
					this.RaiseDataMemberChanging("ContactPerson");
					this._ContactPerson = value;
					this.RaiseDataMemberChanged("ContactPerson");
				}
			}
		}

		[DataMember]
		public string Email
		{
			get
			{
				return this._Email;
			}
			set
			{
				if (this._Email != value)
				{
					this.RaiseDataMemberChanging("Email");
					this._Email = value;
					this.RaiseDataMemberChanged("Email");
				}
			}
		}

		[DataMember]
		public int Source_CityList
		{
			get
			{
				return this._Source_CityList;
			}
			set
			{
				// Changing this key alone changes which CityList the reference resolves to on its
				// next read, because FilterCityList reads it at that time.
				if (this._Source_CityList != value)
				{
					this.RaiseDataMemberChanging("Source_CityList");
					this._Source_CityList = value;
					this.RaiseDataMemberChanged("Source_CityList");
				}
			}
		}

		[DataMember]
		public int Source_StateList
		{
			get
			{
				return this._Source_StateList;
			}
			set
			{
				if (this._Source_StateList != value)
				{
					this.RaiseDataMemberChanging("Source_StateList");
					this._Source_StateList = value;
					this.RaiseDataMemberChanged("Source_StateList");
				}
			}
		}

		public CityList CityList
		{
			get
			{
				if (this._CityList == null)
				{
					this._CityList = new EntityRef<CityList>(this, "CityList", this.FilterCityList);
				}
				return this._CityList.Entity;
			}
			set
			{
				// The getter call creates _CityList on first use. Without it, the Entity write
				// below would hit a null field.
				CityList previous = this.CityList;
				if (previous != value)
				{
					this._CityList.Entity = value;
					// A CityList with Id 9 stores 9; null stores default(int), which is 0.
					this.Source_CityList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("CityList");
				}
			}
		}

		private bool FilterCityList(CityList entity)
		{
			// With key 0, no city matches unless some CityList has Id 0.
			return entity.Id == this.Source_CityList;
		}

		public StateList StateList
		{
			get
			{
				if (this._StateList == null)
				{
					this._StateList = new EntityRef<StateList>(this, "StateList", this.FilterStateList);
				}
				return this._StateList.Entity;
			}
			set
			{
				// Same order as CityList: the getter call builds _StateList before the Entity
				// write.
				StateList previous = this.StateList;
				if (previous != value)
				{
					this._StateList.Entity = value;
					// A StateList with Id 3 stores 3, which also lists this source in that state's
					// Sources collection.
					this.Source_StateList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("StateList");
				}
			}
		}

		private bool FilterStateList(StateList entity)
		{
			return entity.Id == this.Source_StateList;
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
		/// Orders with a null OrderHeader_Source compare false and never appear here. With Id 2,
		/// orders whose key is 2 do.
		/// </summary>
		private bool FilterOrderHeaders(OrderHeader entity)
		{
			return entity.OrderHeader_Source == this.Id;
		}

		public override object GetIdentity()
		{
			// The boxed key identifies this entity.
			return this._Id;
		}

		int LightSwitchApplication.Source.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.Source.DetailsClass.IImplementation.SourceCompany
		{
			get
			{
				return this.SourceCompany;
			}
			set
			{
				this.SourceCompany = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.Address1
		{
			get
			{
				return this.Address1;
			}
			set
			{
				this.Address1 = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.Address2
		{
			get
			{
				return this.Address2;
			}
			set
			{
				this.Address2 = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.Pin
		{
			get
			{
				return this.Pin;
			}
			set
			{
				this.Pin = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.PrimaryPhone
		{
			get
			{
				return this.PrimaryPhone;
			}
			set
			{
				this.PrimaryPhone = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.SecondaryPhone
		{
			get
			{
				return this.SecondaryPhone;
			}
			set
			{
				this.SecondaryPhone = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.ContactPerson
		{
			get
			{
				return this.ContactPerson;
			}
			set
			{
				this.ContactPerson = value;
			}
		}

		string LightSwitchApplication.Source.DetailsClass.IImplementation.Email
		{
			get
			{
				return this.Email;
			}
			set
			{
				this.Email = value;
			}
		}

		IEntityImplementation LightSwitchApplication.Source.DetailsClass.IImplementation.CityList
		{
			get
			{
				return this.CityList;
			}
			set
			{
				// Null passes the cast and clears the city key to 0; another entity type throws
				// InvalidCastException.
				this.CityList = (CityList)value;
			}
		}

		IEntityImplementation LightSwitchApplication.Source.DetailsClass.IImplementation.StateList
		{
			get
			{
				return this.StateList;
			}
			set
			{
				this.StateList = (StateList)value;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.Source.DetailsClass.IImplementation.OrderHeaders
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
			// The base listeners are told first, then the host if Initialize has supplied one.
			base.OnPropertyChanged(e);
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
