/*
 * Client-side entity for one delivery destination: an integer key, eight text fields, and required
 * keys of a CityList and a StateList. Every setter raises changing and changed notifications only
 * when the value actually differs. The CityLists and StateList properties each find their related
 * entity lazily through an EntityRef filtered on the matching key, and each setter rewrites that
 * key. The OrderHeaders collection gathers the orders whose OrderHeader_Destination equals this
 * Id. The explicit interface members forward to the public properties, so changes made through the
 * interface raise the same notifications, and property-changed names are passed on to the host
 * given to Initialize.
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
	public sealed class Destination : Entity, LightSwitchApplication.Destination.DetailsClass.IImplementation
	{
		private int _Id;
		private string _DestinationCompany;
		private string _Address1;
		private string _Address2;
		private string _Pin;
		private string _PrimaryPhone;
		private string _SecondaryPhone;
		private string _ContactPerson;
		private string _Email;
		/// <summary>
		/// Required key of the related CityList. It is a plain int, so 0 stands in whenever the
		/// reference is cleared.
		/// </summary>
		private int _Destination_CityList;
		/// <summary>
		/// Required key of the related StateList. It is kept separately from Destination_CityList,
		/// and setting one never touches the other.
		/// </summary>
		private int _Destination_StateList;

		private EntityRef<CityList> _CityLists;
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
		public string DestinationCompany
		{
			get
			{
				return this._DestinationCompany;
			}
			set
			{
				// String != compares contents, so reassigning an equal string raises no
				// notification, while a change from null to an empty string does.
				if (this._DestinationCompany != value)
				{
					this.RaiseDataMemberChanging("DestinationCompany");
					this._DestinationCompany = value;
					this.RaiseDataMemberChanged("DestinationCompany");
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
		public int Destination_CityList
		{
			get
			{
				return this._Destination_CityList;
			}
			set
			{
				if (this._Destination_CityList != value)
				{
					this.RaiseDataMemberChanging("Destination_CityList");
					this._Destination_CityList = value;
					this.RaiseDataMemberChanged("Destination_CityList");
				}
			}
		}

		[DataMember]
		public int Destination_StateList
		{
			get
			{
				return this._Destination_StateList;
			}
			set
			{
				if (this._Destination_StateList != value)
				{
					this.RaiseDataMemberChanging("Destination_StateList");
					this._Destination_StateList = value;
					this.RaiseDataMemberChanged("Destination_StateList");
				}
			}
		}

		public CityList CityLists
		{
			get
			{
				if (this._CityLists == null)
				{
					// Created on first read so that the filter is bound to this instance.
					this._CityLists = new EntityRef<CityList>(this, "CityLists", this.FilterCityLists);
				}
				return this._CityLists.Entity;
			}
			set
			{
				// Reading the getter first guarantees _CityLists exists before its Entity is
				// assigned.
				CityList previous = this.CityLists;
				if (previous != value)
				{
					this._CityLists.Entity = value;
					// Assigning a city with Id 12 stores 12 in Destination_CityList. Assigning
					// null stores 0, after which FilterCityLists matches a CityList whose Id is 0,
					// if there is one.
					this.Destination_CityList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("CityLists");
				}
			}
		}

		private bool FilterCityLists(CityList entity)
		{
			// Matches on the stored key rather than on a held object, so changing
			// Destination_CityList directly also changes which CityList the reference resolves to.
			return entity.Id == this.Destination_CityList;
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
				StateList previous = this.StateList;
				if (previous != value)
				{
					this._StateList.Entity = value;
					// Only the state key is updated here. Nothing in this class checks that the
					// chosen CityList lies in the chosen StateList.
					this.Destination_StateList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("StateList");
				}
			}
		}

		private bool FilterStateList(StateList entity)
		{
			return entity.Id == this.Destination_StateList;
		}

		public EntityCollection<OrderHeader> OrderHeaders
		{
			get
			{
				if (this._OrderHeaders == null)
				{
					// Built on first read. Membership follows FilterOrderHeaders, so an order
					// joins or leaves this collection as its OrderHeader_Destination matches or
					// stops matching this Id.
					this._OrderHeaders = new EntityCollection<OrderHeader>(this, "OrderHeaders", this.FilterOrderHeaders);
				}
				return this._OrderHeaders;
			}
		}

		private bool FilterOrderHeaders(OrderHeader entity)
		{
			// The comparison uses the current Id, so changing Id changes which orders belong to
			// the collection.
			return entity.OrderHeader_Destination == this.Id;
		}

		public override object GetIdentity()
		{
			// Returns the [Key] value, boxed, as the identity of this entity.
			return this._Id;
		}

		int LightSwitchApplication.Destination.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.DestinationCompany
		{
			get
			{
				return this.DestinationCompany;
			}
			set
			{
				this.DestinationCompany = value;
			}
		}

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.Address1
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.Address2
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.Pin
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.PrimaryPhone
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.SecondaryPhone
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.ContactPerson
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

		string LightSwitchApplication.Destination.DetailsClass.IImplementation.Email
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

		IEntityImplementation LightSwitchApplication.Destination.DetailsClass.IImplementation.CityLists
		{
			get
			{
				return this.CityLists;
			}
			set
			{
				// This is a direct cast, so null is accepted and any other implementation type
				// throws InvalidCastException.
				this.CityLists = (CityList)value;
			}
		}

		IEntityImplementation LightSwitchApplication.Destination.DetailsClass.IImplementation.StateList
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

		System.Collections.IEnumerable LightSwitchApplication.Destination.DetailsClass.IImplementation.OrderHeaders
		{
			get
			{
				// The interface has only a getter, so the collection can be enumerated through it
				// but not replaced.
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
			// The host is null until Initialize runs, so notifications raised before then reach
			// only the base class listeners.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
