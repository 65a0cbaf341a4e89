/*
 * Holds one truck owner on the client as an entity. Its scalar values, from the key Id to the two
 * integer foreign keys, are data members that raise change notifications only when a setter
 * receives a different value. The city and state references are resolved lazily through EntityRef
 * objects, whose filters compare each candidate's Id with the matching foreign key. The carrier
 * and order header collections work the same way through EntityCollection objects, whose filters
 * compare the child's foreign key with this owner's Id. Explicit implementations of the details
 * interface forward each member to these public properties. Once Initialize has stored a host,
 * each property change raised here is also passed on to that host.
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
	/// Serialized under the given data contract namespace; the member marked Key is also what
	/// GetIdentity returns, so Id is what tells two owners apart.
	/// </summary>
	[DataContract(Namespace = "http://schemas.datacontract.org/2004/07/ApplicationData.Implementation")]
	[DebuggerNonUserCode, GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	public sealed class TruckOwner : Entity, LightSwitchApplication.TruckOwner.DetailsClass.IImplementation
	{
		/// <summary>
		/// Backing value of the key; GetIdentity reads this field directly rather than going
		/// through the property.
		/// </summary>
		private int _Id;
		private string _LastName;
		private string _FirstName;
		private string _Address1;
		private string _Address2;
		private string _Pin;
		private string _PrimaryPhone;
		private string _SecondaryPhone;
		private string _Email;
		/// <summary>
		/// Holds the Id of the related CityList, or 0 after null is assigned; FilterCityList
		/// matches against it, so setting this value directly changes which city the CityList
		/// getter finds.
		/// </summary>
		private int _TruckOwner_CityList;
		private int _TruckOwner_StateList;

		/// <summary>
		/// Created on the first read of the property and then reused; the setters read the property
		/// first so that this field exists before they assign to it.
		/// </summary>
		private EntityRef<CityList> _CityList;
		private EntityRef<StateList> _StateList;
		/// <summary>
		/// Each collection is created on its first read, and that same instance is returned
		/// afterwards.
		/// </summary>
		private EntityCollection<Carrier> _Carriers;
		private EntityCollection<OrderHeader> _OrderHeaders;

		/// <summary>
		/// Null until Initialize runs; OnPropertyChanged skips forwarding while it is null.
		/// </summary>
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
		public string LastName
		{
			get
			{
				return this._LastName;
			}
			set
			{
				// For strings, != compares contents, so assigning an equal string, or null over
				// null, raises neither notification; every setter in this class follows the same
				// pattern.
				if (this._LastName != value)
				{
					this.RaiseDataMemberChanging("LastName");
					this._LastName = value;
					this.RaiseDataMemberChanged("LastName");
				}
			}
		}

		[DataMember]
		public string FirstName
		{
			get
			{
				return this._FirstName;
			}
			set
			{
				if (this._FirstName != value)
				{
					this.RaiseDataMemberChanging("FirstName");
					this._FirstName = value;
					this.RaiseDataMemberChanged("FirstName");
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
		public int TruckOwner_CityList
		{
			get
			{
				return this._TruckOwner_CityList;
			}
			set
			{
				if (this._TruckOwner_CityList != value)
				{
					this.RaiseDataMemberChanging("TruckOwner_CityList");
					this._TruckOwner_CityList = value;
					this.RaiseDataMemberChanged("TruckOwner_CityList");
				}
			}
		}

		[DataMember]
		public int TruckOwner_StateList
		{
			get
			{
				return this._TruckOwner_StateList;
			}
			set
			{
				if (this._TruckOwner_StateList != value)
				{
					this.RaiseDataMemberChanging("TruckOwner_StateList");
					this._TruckOwner_StateList = value;
					this.RaiseDataMemberChanged("TruckOwner_StateList");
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
				// Reading the property rather than the field creates the EntityRef if needed;
				// without it, the assignment below would hit a null _CityList when the setter runs
				// before any read.
				CityList previous = this.CityList;
				if (previous != value)
				{
					this._CityList.Entity = value;
					// Keeps the foreign key in step with the reference: assigning a city with Id 7
					// stores 7, so FilterCityList then matches that city, while assigning null
					// stores 0. The change notification for TruckOwner_CityList is therefore
					// raised before the one for CityList.
					this.TruckOwner_CityList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("CityList");
				}
			}
		}

		private bool FilterCityList(CityList entity)
		{
			return entity.Id == this.TruckOwner_CityList;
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
				// As in the CityList setter, this read creates _StateList before it is assigned
				// below.
				StateList previous = this.StateList;
				if (previous != value)
				{
					this._StateList.Entity = value;
					// Assigning a state with Id 3 stores 3 here, and null stores 0, so
					// FilterStateList follows the new reference.
					this.TruckOwner_StateList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("StateList");
				}
			}
		}

		private bool FilterStateList(StateList entity)
		{
			return entity.Id == this.TruckOwner_StateList;
		}

		public EntityCollection<Carrier> Carriers
		{
			get
			{
				if (this._Carriers == null)
				{
					this._Carriers = new EntityCollection<Carrier>(this, "Carriers", this.FilterCarriers);
				}
				return this._Carriers;
			}
		}

		private bool FilterCarriers(Carrier entity)
		{
			// A carrier belongs to this owner when its Carrier_TruckOwner equals this owner's Id;
			// Id is read on every call, so changing it changes which carriers match.
			return entity.Carrier_TruckOwner == this.Id;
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

		private bool FilterOrderHeaders(OrderHeader entity)
		{
			return entity.OrderHeader_TruckOwner == this.Id;
		}

		/// <summary>
		/// Returns the key boxed, so two instances with the same Id give identities that compare
		/// equal with Equals.
		/// </summary>
		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.LastName
		{
			get
			{
				return this.LastName;
			}
			set
			{
				this.LastName = value;
			}
		}

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.FirstName
		{
			get
			{
				return this.FirstName;
			}
			set
			{
				this.FirstName = value;
			}
		}

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Address1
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Address2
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Pin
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.PrimaryPhone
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.SecondaryPhone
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

		string LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Email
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

		IEntityImplementation LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.CityList
		{
			get
			{
				return this.CityList;
			}
			set
			{
				// The cast lets null through, which clears the reference and sets the foreign key
				// to 0; any other implementation type throws InvalidCastException.
				this.CityList = (CityList)value;
			}
		}

		IEntityImplementation LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.StateList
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

		/// <summary>
		/// Both collections are exposed through the interface only as non-generic sequences, with
		/// no setter.
		/// </summary>
		System.Collections.IEnumerable LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.Carriers
		{
			get
			{
				return this.Carriers;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.TruckOwner.DetailsClass.IImplementation.OrderHeaders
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
			// A later call replaces the earlier host, so only the most recent host receives the
			// forwarded changes.
			this.__host = host;
		}

		protected override void OnPropertyChanged(PropertyChangedEventArgs e)
		{
			// The base handler runs first and the host then gets the same property name, so
			// listeners on the entity see each change before the host does.
			base.OnPropertyChanged(e);
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
