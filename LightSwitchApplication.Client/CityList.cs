/*
 * Client-side entity for one city: an integer key, a name and a required key of its StateList. It
 * also has three child collections (Destination, Sources, TruckOwners) that gather the related
 * entities whose own city key equals this city's Id. Scalar setters raise changing and changed
 * notifications only when the value differs. The StateList reference is found lazily through a
 * filter on the stored key, and setting it rewrites that key. The explicit interface members
 * forward to the public properties and expose the collections as plain IEnumerable, and
 * property-changed names are passed on to the host given to Initialize.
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
	public sealed class CityList : Entity, LightSwitchApplication.CityList.DetailsClass.IImplementation
	{
		private int _Id;
		private string _City;
		/// <summary>
		/// Required key of the StateList. Because it is not nullable it cannot record "no state",
		/// so clearing the reference stores 0.
		/// </summary>
		private int _CityList_StateList;

		private EntityRef<StateList> _StateList;
		private EntityCollection<Destination> _Destination;
		private EntityCollection<Source> _Sources;
		private EntityCollection<TruckOwner> _TruckOwners;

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
		public string City
		{
			get
			{
				return this._City;
			}
			set
			{
				// String != compares contents, so assigning an equal string raises nothing, while
				// null and an empty string count as different.
				if (this._City != value)
				{
					this.RaiseDataMemberChanging("City");
					this._City = value;
					this.RaiseDataMemberChanged("City");
				}
			}
		}

		[DataMember]
		public int CityList_StateList
		{
			get
			{
				return this._CityList_StateList;
			}
			set
			{
				if (this._CityList_StateList != value)
				{
					this.RaiseDataMemberChanging("CityList_StateList");
					this._CityList_StateList = value;
					this.RaiseDataMemberChanged("CityList_StateList");
				}
			}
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
				// Reading the getter first makes sure _StateList has been created before its
				// Entity is assigned.
				StateList previous = this.StateList;
				if (previous != value)
				{
					this._StateList.Entity = value;
					// Setting a state with Id 3 stores 3. Setting null stores default(int), which
					// is 0, and after that the filter matches any StateList whose Id is 0.
					this.CityList_StateList = (value != null) ? value.Id : default(int);
					this.RaisePropertyChanged("StateList");
				}
			}
		}

		private bool FilterStateList(StateList entity)
		{
			return entity.Id == this.CityList_StateList;
		}

		public EntityCollection<Destination> Destination
		{
			get
			{
				if (this._Destination == null)
				{
					// Created on first read. FilterDestination decides membership, so a
					// Destination belongs here exactly while its Destination_CityList equals this
					// Id.
					this._Destination = new EntityCollection<Destination>(this, "Destination", this.FilterDestination);
				}
				return this._Destination;
			}
		}

		private bool FilterDestination(Destination entity)
		{
			// The comparison uses the current Id, so changing Id changes which Destination, Source
			// and TruckOwner entities the three collections match.
			return entity.Destination_CityList == this.Id;
		}

		public EntityCollection<Source> Sources
		{
			get
			{
				if (this._Sources == null)
				{
					this._Sources = new EntityCollection<Source>(this, "Sources", this.FilterSources);
				}
				return this._Sources;
			}
		}

		private bool FilterSources(Source entity)
		{
			return entity.Source_CityList == this.Id;
		}

		public EntityCollection<TruckOwner> TruckOwners
		{
			get
			{
				if (this._TruckOwners == null)
				{
					this._TruckOwners = new EntityCollection<TruckOwner>(this, "TruckOwners", this.FilterTruckOwners);
				}
				return this._TruckOwners;
			}
		}

		private bool FilterTruckOwners(TruckOwner entity)
		{
			return entity.TruckOwner_CityList == this.Id;
		}

		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.CityList.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.CityList.DetailsClass.IImplementation.City
		{
			get
			{
				return this.City;
			}
			set
			{
				this.City = value;
			}
		}

		IEntityImplementation LightSwitchApplication.CityList.DetailsClass.IImplementation.StateList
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
		/// The interface exposes only a getter, so callers through it can enumerate the collection
		/// but cannot replace it.
		/// </summary>
		System.Collections.IEnumerable LightSwitchApplication.CityList.DetailsClass.IImplementation.Destination
		{
			get
			{
				return this.Destination;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.CityList.DetailsClass.IImplementation.Sources
		{
			get
			{
				return this.Sources;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.CityList.DetailsClass.IImplementation.TruckOwners
		{
			get
			{
				return this.TruckOwners;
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
