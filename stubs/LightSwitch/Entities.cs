// Stand-in for the LightSwitch run time (Microsoft.LightSwitch.dll): entity objects, their details and
// the property entries that the generated entity classes register. Not the real library: only the
// members the project uses. A storage property reads and writes through its entry's
// implementation-value callbacks, a computed property computes on every read, and a reference or
// collection maps implementation entities to entity objects of the same data service.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Runtime.CompilerServices;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.Framework.Base
{
    public interface IEntityObject
    {
        IEntityDetails Details { get; }
    }

    public abstract class EntityObject<TEntity, TDetails> : IEntityObject, INotifyPropertyChanged
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal readonly EntitySet<TEntity> InitialEntitySet;

        protected EntityObject(EntitySet<TEntity> entitySet) { InitialEntitySet = entitySet; }

        public event PropertyChangedEventHandler PropertyChanged;

        public TDetails Details { get; internal set; }
        IEntityDetails IEntityObject.Details => Details;

        internal void RaisePropertyChanged(string propertyName) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Base
{
    public delegate void DetailsCallback<TDetails, TData>(TDetails details, ref TData data, object state);

    public delegate void DetailsStub<TDetails, TData>(DetailsCallback<TDetails, TData> callback, TDetails details, object state);

    public enum EntityState { Unchanged, Added, Modified, Deleted }

    /// <summary>What the data service sees of any entity's details.</summary>
    public interface IEntityDetails
    {
        IEntityObject Entity { get; }
        EntityState EntityState { get; }
        IEntityImplementation Implementation { get; }
        void Delete();
        void Validate();
        void AcceptChanges();
    }

    /// <summary>A property entry of an entity type, registered when the entry is created.</summary>
    public abstract class EntityPropertyEntry<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        protected EntityPropertyEntry(string name)
        {
            Name = name;
            EntityDetails<TEntity, TDetails>.PropertyEntries.Add(this);
        }

        public string Name { get; }
        internal abstract object CreateProperty(TDetails details);
        internal virtual void Validate(TEntity entity, EntityValidationResultsBuilder results) { }
    }

    public abstract class EntityDetails<TEntity, TDetails> : IEntityDetails, IEntityImplementationHost
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal static readonly List<EntityPropertyEntry<TEntity, TDetails>> PropertyEntries = new List<EntityPropertyEntry<TEntity, TDetails>>();
        internal static Entry TypeEntry;
        private readonly Dictionary<object, object> properties = new Dictionary<object, object>();

        /// <summary>The type's hooks: how to create an entity in a set, and what runs once it is created.</summary>
        public sealed class Entry
        {
            internal readonly Func<EntitySet<TEntity>, TEntity> CreateNew;
            internal readonly Action<TEntity> Created;

            public Entry(Func<EntitySet<TEntity>, TEntity> createNew, Action<TEntity> created, Func<TEntity, bool> allowSaveWithErrors)
            {
                CreateNew = createNew;
                Created = created;
                TypeEntry = this;
            }
        }

        internal static Entry GetTypeEntry()
        {
            RuntimeHelpers.RunClassConstructor(typeof(TDetails).TypeHandle);
            return TypeEntry;
        }

        public TEntity Entity { get; private set; }
        IEntityObject IEntityDetails.Entity => Entity;
        public EntitySet<TEntity> EntitySet { get; internal set; }
        public EntityState EntityState { get; internal set; } = EntityState.Unchanged;
        public IEntityImplementation Implementation { get; private set; }

        public static void Initialize(TEntity entity)
        {
            entity.Details = new TDetails { Entity = entity, EntitySet = entity.InitialEntitySet };
        }

        internal void Attach(IEntityImplementation implementation, EntityState state)
        {
            Implementation = implementation;
            implementation.Initialize(this);
            EntityState = state;
            EntitySet.Details.Track(this);
        }

        /// <summary>The entity object of an implementation entity of this data service, made the
        /// first time the implementation is met.</summary>
        internal static TEntity EntityFor(EntitySet<TEntity> set, IEntityImplementation implementation)
        {
            if (implementation == null) return null;
            if (implementation.Host is TDetails host) return host.Entity;
            var entity = GetTypeEntry().CreateNew(set);
            entity.Details.Attach(implementation, EntityState.Unchanged);
            return entity;
        }

        internal static TEntity AddNew(EntitySet<TEntity> set)
        {
            var entry = GetTypeEntry();
            var entity = entry.CreateNew(set);
            entity.Details.Attach(set.Details.DataService.Details.Implementation.CreateEntityImplementation(typeof(TEntity)), EntityState.Added);
            entry.Created(entity);
            return entity;
        }

        internal object GetProperty(object entry, Func<object> create)
        {
            if (!properties.TryGetValue(entry, out var property)) properties[entry] = property = create();
            return property;
        }

        internal void MarkModified()
        {
            if (EntityState == EntityState.Unchanged) EntityState = EntityState.Modified;
        }

        /// <summary>Marks the entity for deletion at the next save; an added one is dropped.</summary>
        public void Delete()
        {
            if (EntityState == EntityState.Added) EntitySet.Details.Untrack(this);
            EntityState = EntityState.Deleted;
        }

        /// <summary>Runs every property's validate hook.</summary>
        public void Validate()
        {
            var results = new EntityValidationResultsBuilder();
            // The results gathered here are discarded after the loop. A failing rule therefore
            // neither marks the entity nor blocks a save in this stub, unlike LightSwitch, where
            // validation errors stop SaveChanges.
            foreach (var entry in PropertyEntries.ToList()) entry.Validate(Entity, results);
        }

        public void AcceptChanges() => EntityState = EntityState.Unchanged;

        void IEntityImplementationHost.RaisePropertyChanged(string propertyName) => Entity.RaisePropertyChanged(propertyName);

        internal EntitySet<T> SetOf<T>() where T : class, IEntityObject => ((IDataServiceTracking)EntitySet.Details.DataService.Details).EntitySetOf<T>();

        public IEnumerable<T> GetReferencedEntities<T, TTargetDetails>(EntityCollectionProperty<TEntity, TDetails, T>.Entry entry, EntityCollectionProperty<TEntity, TDetails, T>.Data data)
            where T : EntityObject<T, TTargetDetails>
            where TTargetDetails : EntityDetails<T, TTargetDetails>, new()
        {
            var set = SetOf<T>();
            return entry.GetEntityCollection((TDetails)this).Cast<IEntityImplementation>()
                .Select(i => EntityDetails<T, TTargetDetails>.EntityFor(set, i)).Where(e => e.Details.EntityState != EntityState.Deleted).ToList();
        }

        public static T GetValue<T>(TEntity entity, EntityStorageProperty<TEntity, TDetails, T>.Entry entry) => entry.GetImplementationValue(entity.Details);

        public static void SetValue<T>(TEntity entity, EntityStorageProperty<TEntity, TDetails, T>.Entry entry, T value)
        {
            entry.SetImplementationValue(entity.Details, value);
            entity.Details.MarkModified();
            entry.OnValueChanged(entity);
        }

        public static T GetValue<T>(TEntity entity, EntityComputedProperty<TEntity, TDetails, T>.Entry entry) => entry.ComputeValue(entity);

        public static T GetValue<T>(TEntity entity, EntityReferenceProperty<TEntity, TDetails, T>.Entry entry) where T : class, IEntityObject =>
            entry.GetImplementationValue(entity.Details);

        public static void SetValue<T>(TEntity entity, EntityReferenceProperty<TEntity, TDetails, T>.Entry entry, T value) where T : class, IEntityObject
        {
            entry.SetImplementationValue(entity.Details, value);
            entity.Details.MarkModified();
            entry.OnValueChanged(entity);
        }

        public static EntityCollection<T> GetValue<T>(TEntity entity, EntityCollectionProperty<TEntity, TDetails, T>.Entry entry) where T : class, IEntityObject =>
            new EntityCollection<T>(entry.GetReferencedEntities(entity.Details).ToList());

        public static IDataServiceQueryable<T> GetQuery<T>(TEntity entity, EntityCollectionProperty<TEntity, TDetails, T>.Entry entry) where T : class, IEntityObject =>
            new DataServiceQueryable<T>(() => entry.GetReferencedEntities(entity.Details).ToList());
    }

    public abstract class EntityDetails<TEntity, TDetails, TImplementation, TPropertySet, TCommandSet, TMethodSet> : EntityDetails<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TImplementation : class, IEntityImplementation
        where TPropertySet : EntityPropertySet<TEntity, TDetails>, new()
        where TCommandSet : new()
        where TMethodSet : new()
    {
        private TPropertySet propertySet;
        private TCommandSet commands;
        private TMethodSet methods;

        public TImplementation ImplementationEntity => (TImplementation)Implementation;
        public TPropertySet Properties => propertySet ??= new TPropertySet { Details = (TDetails)(object)this };
        public TCommandSet Commands => commands ??= new TCommandSet();
        public TMethodSet Methods => methods ??= new TMethodSet();

        public T GetImplementationValue<T, TTargetDetails>(EntityReferenceProperty<TEntity, TDetails, T>.Entry entry, EntityReferenceProperty<TEntity, TDetails, T>.Data data, Func<TImplementation, IEntityImplementation> getImplementation)
            where T : EntityObject<T, TTargetDetails>
            where TTargetDetails : EntityDetails<T, TTargetDetails>, new()
            => EntityDetails<T, TTargetDetails>.EntityFor(SetOf<T>(), getImplementation(ImplementationEntity));

        public void SetImplementationValue<T, TTargetDetails>(EntityReferenceProperty<TEntity, TDetails, T>.Entry entry, EntityReferenceProperty<TEntity, TDetails, T>.Data data, Action<TImplementation, IEntityImplementation> setImplementation, T value)
            where T : EntityObject<T, TTargetDetails>
            where TTargetDetails : EntityDetails<T, TTargetDetails>, new()
            => setImplementation(ImplementationEntity, value?.Details.Implementation);

        /// <summary>No reference is cached beside its implementation entity, so there is nothing to refresh.</summary>
        public void RefreshNavigationProperty<T>(EntityReferenceProperty<TEntity, TDetails, T>.Entry entry, EntityReferenceProperty<TEntity, TDetails, T>.Data data, Func<TImplementation, IEntityImplementation> getImplementation)
            where T : class, IEntityObject
        {
        }
    }

    public abstract class EntityPropertySet<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal TDetails Details;

        protected object GetItem(EntityPropertyEntry<TEntity, TDetails> entry) => Details.GetProperty(entry, () => entry.CreateProperty(Details));
    }

    /// <summary>Dates without their kind or their time, as the generated setters store them.</summary>
    public static class BusinessDetails<TEntity, TDetails>
    {
        public static DateTime ClearDateTimeKind(DateTime value) => DateTime.SpecifyKind(value, DateTimeKind.Unspecified);
        public static DateTime TruncateDate(DateTime value) => ClearDateTimeKind(value.Date);
        public static DateTime? TruncateDate(DateTime? value) => value.HasValue ? TruncateDate(value.Value) : (DateTime?)null;
    }
}

namespace Microsoft.LightSwitch.Details.Framework
{
    public sealed class EntityCommandSet<TEntity, TDetails> { }

    public sealed class EntityMethodSet<TEntity, TDetails> { }

    public sealed class EntityStorageProperty<TEntity, TDetails, TValue>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        public struct Data { }

        public sealed class Entry : EntityPropertyEntry<TEntity, TDetails>
        {
            private readonly Action<TEntity, EntityValidationResultsBuilder> validate;
            internal readonly Func<TDetails, TValue> GetImplementationValue;
            internal readonly Action<TDetails, TValue> SetImplementationValue;
            internal readonly Action<TEntity> OnValueChanged;

            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TEntity, bool> computeIsReadOnly, Action<TEntity, EntityValidationResultsBuilder> validate,
                Func<TDetails, TValue> getImplementationValue, Action<TDetails, TValue> setImplementationValue, Action<TEntity> onValueChanged) : base(name)
            {
                this.validate = validate;
                GetImplementationValue = getImplementationValue;
                SetImplementationValue = setImplementationValue;
                OnValueChanged = onValueChanged;
            }

            internal override object CreateProperty(TDetails details) => new EntityStorageProperty<TEntity, TDetails, TValue>();
            internal override void Validate(TEntity entity, EntityValidationResultsBuilder results) => validate(entity, results);
        }
    }

    public sealed class EntityComputedProperty<TEntity, TDetails, TValue>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        public struct Data { }

        public sealed class Entry : EntityPropertyEntry<TEntity, TDetails>
        {
            private readonly Action<TEntity, EntityValidationResultsBuilder> validate;
            internal readonly Func<TEntity, TValue> ComputeValue;

            public Entry(string name, DetailsStub<TDetails, Data> stub, Action<TEntity, EntityValidationResultsBuilder> validate, Func<TEntity, TValue> computeValue) : base(name)
            {
                this.validate = validate;
                ComputeValue = computeValue;
            }

            internal override object CreateProperty(TDetails details) => new EntityComputedProperty<TEntity, TDetails, TValue>();
            internal override void Validate(TEntity entity, EntityValidationResultsBuilder results) => validate(entity, results);
        }
    }

    public sealed class EntityReferenceProperty<TEntity, TDetails, TValue>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        public struct Data { }

        public sealed class Entry : EntityPropertyEntry<TEntity, TDetails>
        {
            private readonly Action<TEntity, EntityValidationResultsBuilder> validate;
            internal readonly Func<TDetails, TValue> GetImplementationValue;
            internal readonly Action<TDetails, TValue> SetImplementationValue;
            internal readonly Action<TEntity> OnValueChanged;

            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TEntity, bool> computeIsReadOnly, Action<TEntity, EntityValidationResultsBuilder> validate,
                Func<TDetails, TValue> getImplementationValue, Action<TDetails, TValue> setImplementationValue, Action<TDetails> refresh, Action<TEntity> onValueChanged) : base(name)
            {
                this.validate = validate;
                GetImplementationValue = getImplementationValue;
                SetImplementationValue = setImplementationValue;
                OnValueChanged = onValueChanged;
            }

            internal override object CreateProperty(TDetails details) => new EntityReferenceProperty<TEntity, TDetails, TValue>();
            internal override void Validate(TEntity entity, EntityValidationResultsBuilder results) => validate(entity, results);
        }
    }

    public sealed class EntityCollectionProperty<TEntity, TDetails, TValue>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        public struct Data { }

        public sealed class Entry : EntityPropertyEntry<TEntity, TDetails>
        {
            internal readonly Func<TDetails, IEnumerable<TValue>> GetReferencedEntities;
            internal readonly Func<TDetails, IEnumerable> GetEntityCollection;

            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TDetails, IEnumerable<TValue>> getReferencedEntities, Func<TDetails, IEnumerable> getEntityCollection) : base(name)
            {
                GetReferencedEntities = getReferencedEntities;
                GetEntityCollection = getEntityCollection;
            }

            internal override object CreateProperty(TDetails details) => new EntityCollectionProperty<TEntity, TDetails, TValue>();
        }
    }
}

namespace Microsoft.LightSwitch.Framework
{
    /// <summary>The entity objects of a collection navigation property.</summary>
    public sealed class EntityCollection<T> : IEnumerable<T> where T : class, IEntityObject
    {
        private readonly IList<T> entities;
        internal EntityCollection(IList<T> entities) { this.entities = entities; }
        public IEnumerator<T> GetEnumerator() => entities.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
