// Stand-in for WCF RIA Services (System.ServiceModel.DomainServices.Server, .EntityFramework and
// .Client) and for System.ServiceModel.Web's WebGetAttribute. Not the real library: only the members
// the project uses. The client side keeps entities in memory; the calls to the server are made by
// the LightSwitch stand-in's in-process domain client.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Objects;
using System.Linq;

namespace System.ServiceModel.DomainServices.Server
{
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class EnableClientAccessAttribute : Attribute { }

    [AttributeUsage(AttributeTargets.Method)]
    public sealed class InvokeAttribute : Attribute
    {
        public bool HasSideEffects { get; set; } = true;
    }

    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class IncludeAttribute : Attribute { }

    public enum DomainOperation { None, Query, Insert, Update, Delete, Invoke }

    /// <summary>One server entity of a submit: its operation and, for an update, its original.</summary>
    public sealed class ChangeSetEntry
    {
        public ChangeSetEntry(int id, object entity, object originalEntity, DomainOperation operation)
        {
            Id = id;
            Entity = entity;
            OriginalEntity = originalEntity;
            Operation = operation;
        }
        public int Id { get; }
        public object Entity { get; }
        public object OriginalEntity { get; }
        public DomainOperation Operation { get; }
    }

    /// <summary>The entities of one submit.</summary>
    public sealed class ChangeSet
    {
        public ChangeSet(IEnumerable<ChangeSetEntry> changeSetEntries) { ChangeSetEntries = changeSetEntries.ToList(); }

        public IEnumerable<ChangeSetEntry> ChangeSetEntries { get; }

        public TEntity GetOriginal<TEntity>(TEntity clientEntity) where TEntity : class =>
            (TEntity)ChangeSetEntries.FirstOrDefault(e => ReferenceEquals(e.Entity, clientEntity))?.OriginalEntity;
    }
}

namespace System.ServiceModel.DomainServices.EntityFramework
{
    public static class ObjectContextExtensions
    {
        /// <summary>Attaches the current entity and marks it modified.</summary>
        public static void AttachAsModified<TEntity>(this ObjectSet<TEntity> objectSet, TEntity current, TEntity original) where TEntity : class
        {
            objectSet.Attach(current);
            objectSet.Context.ObjectStateManager.ChangeObjectState(current, System.Data.EntityState.Modified);
        }
    }
}

namespace System.ServiceModel.Web
{
    [AttributeUsage(AttributeTargets.Method)]
    public sealed class WebGetAttribute : Attribute { }
}

namespace System.ServiceModel.DomainServices.Client
{
    public enum EntityState { Detached, Unmodified, Modified, New }

    public enum EntityOperationType { None, Insert, Update, Delete }

    [Flags]
    public enum EntitySetOperations { None = 0, Add = 1, Edit = 2, Remove = 4, All = Add | Edit | Remove }

    public sealed class DomainServiceFault { }

    /// <summary>What a query operation returns to the client.</summary>
    public sealed class QueryResult<T> { }

    /// <summary>One entity of a submit: its operation, and for an update its original.</summary>
    public sealed class ChangeSetEntry
    {
        public int Id { get; set; }
        public Entity Entity { get; set; }
        public Entity OriginalEntity { get; set; }
        public EntityOperationType Operation { get; set; }
    }

    /// <summary>How a domain context reaches its domain service.</summary>
    public abstract class DomainClient
    {
        public abstract IEnumerable<Entity> Query(string queryName, string frameworkOperators, object[] parameters);
        public abstract IEnumerable<ChangeSetEntry> Submit(IEnumerable<ChangeSetEntry> changeSet);
        public abstract object Invoke(string operationName, object[] parameters);
    }

    public abstract class Entity : INotifyPropertyChanged
    {
        private Entity original;

        public event PropertyChangedEventHandler PropertyChanged;

        public EntitySet EntitySet { get; internal set; }
        public EntityState EntityState { get; internal set; } = EntityState.Detached;

        public virtual object GetIdentity() => null;

        /// <summary>The entity as it was loaded, kept from its first change.</summary>
        public Entity GetOriginal() => original;

        internal void AcceptChanges(EntityState state)
        {
            original = null;
            EntityState = state;
        }

        protected void RaisePropertyChanged(string propertyName) => OnPropertyChanged(new PropertyChangedEventArgs(propertyName));

        protected void RaiseDataMemberChanging(string propertyName)
        {
            if (EntityState == EntityState.Unmodified && original == null) original = (Entity)MemberwiseClone();
        }

        protected void RaiseDataMemberChanged(string propertyName)
        {
            if (EntityState == EntityState.Unmodified) EntityState = EntityState.Modified;
            RaisePropertyChanged(propertyName);
        }

        protected virtual void OnPropertyChanged(PropertyChangedEventArgs e) => PropertyChanged?.Invoke(this, e);
    }

    /// <summary>The client's entities of one type, one per key.</summary>
    public abstract class EntitySet : IEnumerable
    {
        private readonly List<Entity> entities = new List<Entity>();

        internal EntitySet(EntityContainer container) { EntityContainer = container; }

        public EntityContainer EntityContainer { get; }

        /// <summary>Adds a new entity, to be inserted by the next submit.</summary>
        public void Add(Entity entity) => Join(entity, EntityState.New);

        /// <summary>Adds a loaded entity; the one already here with its key is kept and returned.</summary>
        public Entity Attach(Entity entity)
        {
            var present = entities.FirstOrDefault(e => e.EntityState != EntityState.New && Equals(e.GetIdentity(), entity.GetIdentity()));
            if (present != null) return present;
            Join(entity, EntityState.Unmodified);
            return entity;
        }

        /// <summary>Takes a submitted entity as saved.</summary>
        public void AcceptChanges(Entity entity) => entity.AcceptChanges(EntityState.Unmodified);

        public void Detach(Entity entity)
        {
            entities.Remove(entity);
            entity.EntitySet = null;
            entity.AcceptChanges(EntityState.Detached);
        }

        private void Join(Entity entity, EntityState state)
        {
            entities.Add(entity);
            entity.EntitySet = this;
            entity.AcceptChanges(state);
        }

        internal IEnumerable<Entity> Entities => entities.ToList();

        public IEnumerator GetEnumerator() => Entities.GetEnumerator();
    }

    public sealed class EntitySet<TEntity> : EntitySet, IEnumerable<TEntity> where TEntity : Entity
    {
        internal EntitySet(EntityContainer container) : base(container) { }

        IEnumerator<TEntity> IEnumerable<TEntity>.GetEnumerator() => Entities.Cast<TEntity>().GetEnumerator();
    }

    public abstract class EntityContainer
    {
        private readonly Dictionary<Type, EntitySet> sets = new Dictionary<Type, EntitySet>();
        private readonly HashSet<Type> loaded = new HashSet<Type>();

        /// <summary>Loads the entities of a type when a navigation first needs them.</summary>
        public Action<Type> LoadEntities { get; set; }

        protected void CreateEntitySet<TEntity>(EntitySetOperations supportedOperations) where TEntity : Entity =>
            sets[typeof(TEntity)] = new EntitySet<TEntity>(this);

        public EntitySet<TEntity> GetEntitySet<TEntity>() where TEntity : Entity => (EntitySet<TEntity>)sets[typeof(TEntity)];

        public EntitySet GetEntitySet(Type entityType) => sets[entityType];

        internal IEnumerable<TEntity> Navigate<TEntity>() where TEntity : Entity
        {
            if (LoadEntities != null && loaded.Add(typeof(TEntity))) LoadEntities(typeof(TEntity));
            return GetEntitySet<TEntity>().Entities.Cast<TEntity>();
        }
    }

    /// <summary>A reference resolved inside the parent's entity container: a new entity is reached only
    /// through the reference assigned to it, and a detached (deleted) one through none.</summary>
    public sealed class EntityRef<TEntity> where TEntity : Entity
    {
        private readonly Entity parent;
        private readonly Func<TEntity, bool> filter;
        private TEntity assigned;

        public EntityRef(Entity parent, string memberName, Func<TEntity, bool> filter)
        {
            this.parent = parent;
            this.filter = filter;
        }

        public TEntity Entity
        {
            get
            {
                if (assigned?.EntitySet != null && (assigned.EntityState == EntityState.New || filter(assigned))) return assigned;
                return parent.EntitySet?.EntityContainer.Navigate<TEntity>().FirstOrDefault(e => e.EntityState != EntityState.New && filter(e));
            }
            set { assigned = value; }
        }
    }

    /// <summary>The entities of the parent's container that the filter takes; a new parent's are those whose
    /// reference is assigned to it.</summary>
    public sealed class EntityCollection<TEntity> : IEnumerable<TEntity> where TEntity : Entity
    {
        private readonly Entity parent;
        private readonly Func<TEntity, bool> filter;

        public EntityCollection(Entity parent, string memberName, Func<TEntity, bool> filter)
        {
            this.parent = parent;
            this.filter = filter;
        }

        public IEnumerator<TEntity> GetEnumerator() =>
            (parent.EntitySet == null ? Enumerable.Empty<TEntity>() : parent.EntitySet.EntityContainer.Navigate<TEntity>().Where(e => filter(e) && (parent.EntityState != EntityState.New || Refers(e))).ToList()).GetEnumerator();

        private bool Refers(TEntity entity) =>
            entity.GetType().GetProperties().Any(p => p.PropertyType == parent.GetType() && ReferenceEquals(p.GetValue(entity), parent));

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
