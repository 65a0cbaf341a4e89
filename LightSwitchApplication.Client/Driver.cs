/*
 * Client-side entity with a single integer key. Its setter raises changing and changed
 * notifications only on a real change. GetIdentity returns that key, the explicit interface member
 * forwards to it, and property-changed names are passed on to the host given to Initialize.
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
	public sealed class Driver : Entity, LightSwitchApplication.Driver.DetailsClass.IImplementation
	{
		private int _Id;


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
				// Assigning the current value raises nothing.
				if (this._Id != value)
				{
					this.RaiseDataMemberChanging("Id");
					this._Id = value;
					this.RaiseDataMemberChanged("Id");
				}
			}
		}

		public override object GetIdentity()
		{
			return this._Id;
		}

		int LightSwitchApplication.Driver.DetailsClass.IImplementation.Id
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
			// The host is null until Initialize assigns it, so earlier notifications stay with the
			// base class.
			if (this.__host != null)
			{
				this.__host.RaisePropertyChanged(e.PropertyName);
			}
		}
	}
}
