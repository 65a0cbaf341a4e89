/*
 * Client-side entity holding one carrier record: an integer key, two text fields and an optional
 * key of a TruckOwner. Each stored value goes through a setter that raises changing and changed
 * notifications only when the new value differs. The TruckOwner property finds the related owner
 * lazily through an EntityRef whose filter matches the owner's Id to the stored key, and setting
 * it writes both the reference and the key. The explicit interface members forward to the public
 * properties, and each property-changed name is passed on to the host given to Initialize.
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
	public sealed class Carrier : Entity, LightSwitchApplication.Carrier.DetailsClass.IImplementation
	{
		private int _Id;
		private string _RegistrationNumber;
		private string _RegisteredRTO;
		/// <summary>
		/// Nullable key of the related TruckOwner. While it is null the filter matches no owner,
		/// because comparing an int with a null int? yields false.
		/// </summary>
		private int? _Carrier_TruckOwner;

		private EntityRef<TruckOwner> _TruckOwner;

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
					// The changing notice goes out before the field is written and the changed
					// notice after it, so listeners see the old value first and then the new one.
					this.RaiseDataMemberChanging("Id");
					this._Id = value;
					this.RaiseDataMemberChanged("Id");
				}
			}
		}

		[DataMember]
		public string RegistrationNumber
		{
			get
			{
				return this._RegistrationNumber;
			}
			set
			{
				if (this._RegistrationNumber != value)
				{
					this.RaiseDataMemberChanging("RegistrationNumber");
					this._RegistrationNumber = value;
					this.RaiseDataMemberChanged("RegistrationNumber");
				}
			}
		}

		[DataMember]
		public string RegisteredRTO
		{
			get
			{
				return this._RegisteredRTO;
			}
			set
			{
				if (this._RegisteredRTO != value)
				{
					this.RaiseDataMemberChanging("RegisteredRTO");
					this._RegisteredRTO = value;
					this.RaiseDataMemberChanged("RegisteredRTO");
				}
			}
		}

		[DataMember]
		public int? Carrier_TruckOwner
		{
			get
			{
				return this._Carrier_TruckOwner;
			}
			set
			{
				if (this._Carrier_TruckOwner != value)
				{
					this.RaiseDataMemberChanging("Carrier_TruckOwner");
					this._Carrier_TruckOwner = value;
					this.RaiseDataMemberChanged("Carrier_TruckOwner");
				}
			}
		}

		public TruckOwner TruckOwner
		{
			get
			{
				if (this._TruckOwner == null)
				{
					// The EntityRef is built on first read. The setter reads this getter before
					// assigning, which guarantees the reference exists by the time its Entity is
					// set.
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
					// Keeps the key in step with the reference. Assigning an owner with Id 7
					// stores 7, and assigning null stores null.
					this.Carrier_TruckOwner = (value != null) ? value.Id : default(int?);
					this.RaisePropertyChanged("TruckOwner");
				}
			}
		}

		private bool FilterTruckOwner(TruckOwner entity)
		{
			return entity.Id == this.Carrier_TruckOwner;
		}

		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.Carrier.DetailsClass.IImplementation.Id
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

		string LightSwitchApplication.Carrier.DetailsClass.IImplementation.RegistrationNumber
		{
			get
			{
				return this.RegistrationNumber;
			}
			set
			{
				this.RegistrationNumber = value;
			}
		}

		string LightSwitchApplication.Carrier.DetailsClass.IImplementation.RegisteredRTO
		{
			get
			{
				return this.RegisteredRTO;
			}
			set
			{
				this.RegisteredRTO = value;
			}
		}

		IEntityImplementation LightSwitchApplication.Carrier.DetailsClass.IImplementation.TruckOwner
		{
			get
			{
				return this.TruckOwner;
			}
			set
			{
				// This is a direct cast, so null passes through and any other implementation type
				// throws InvalidCastException.
				this.TruckOwner = (TruckOwner)value;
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
			// The host stays null until Initialize runs, so notifications raised before then reach
			// only the base class listeners.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
