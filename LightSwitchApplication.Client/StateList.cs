/*
 * Client-side entity for one state row, with an Id key and a State string. It exposes four
 * collections: the cities, destinations, sources and truck owners whose state key equals this Id.
 * Each collection is created on its first read with a filter that compares the other row's key
 * with Id, so changing Id or a child's key changes which rows belong. Interface members forward to
 * the public properties, and change notifications go to the host once Initialize has run.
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
	public sealed class StateList : Entity, LightSwitchApplication.StateList.DetailsClass.IImplementation
	{
		private int _Id;
		private string _State;

		/// <summary>
		/// Each collection is null until its property is first read, and the same instance is
		/// returned after that.
		/// </summary>
		private EntityCollection<CityList> _CityLists;
		private EntityCollection<Destination> _Destinations;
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
		public string State
		{
			get
			{
				return this._State;
			}
			set
			{
				// Only a different string makes the changing and changed calls; null and empty
				// count as different.
				if (this._State != value)
				{
					this.RaiseDataMemberChanging("State");
					this._State = value;
					this.RaiseDataMemberChanged("State");
				}
			}
		}

		public EntityCollection<CityList> CityLists
		{
			get
			{
				if (this._CityLists == null)
				{
					this._CityLists = new EntityCollection<CityList>(this, "CityLists", this.FilterCityLists);
				}
				return this._CityLists;
			}
		}

		private bool FilterCityLists(CityList entity)
		{
			// With Id 3, a CityList whose CityList_StateList is 3 is included and any other is
			// not.
			return entity.CityList_StateList == this.Id;
		}

		public EntityCollection<Destination> Destinations
		{
			get
			{
				if (this._Destinations == null)
				{
					this._Destinations = new EntityCollection<Destination>(this, "Destinations", this.FilterDestinations);
				}
				return this._Destinations;
			}
		}

		private bool FilterDestinations(Destination entity)
		{
			return entity.Destination_StateList == this.Id;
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
			// Pairs with Source.FilterStateList. A source whose Source_StateList is 3 is listed
			// here under Id 3 and resolves its StateList to this row.
			return entity.Source_StateList == this.Id;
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
			// Membership follows TruckOwner_StateList, so a truck owner moves between states when
			// that key changes.
			return entity.TruckOwner_StateList == this.Id;
		}

		public override object GetIdentity()
		{
			// Returns the boxed key used as this entity's identity.
			return this._Id;
		}

		int LightSwitchApplication.StateList.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.StateList.DetailsClass.IImplementation.State
		{
			get
			{
				return this.State;
			}
			set
			{
				this.State = value;
			}
		}

		/// <summary>
		/// The collection views have no setters and return the same instances as the public
		/// properties.
		/// </summary>
		System.Collections.IEnumerable LightSwitchApplication.StateList.DetailsClass.IImplementation.CityLists
		{
			get
			{
				return this.CityLists;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.StateList.DetailsClass.IImplementation.Destinations
		{
			get
			{
				return this.Destinations;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.StateList.DetailsClass.IImplementation.Sources
		{
			get
			{
				return this.Sources;
			}
		}

		System.Collections.IEnumerable LightSwitchApplication.StateList.DetailsClass.IImplementation.TruckOwners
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
			// Stores the host; until this runs, OnPropertyChanged notifies the base listeners
			// only.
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
