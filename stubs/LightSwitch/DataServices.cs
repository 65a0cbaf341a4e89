// Stand-in for the LightSwitch run time (Microsoft.LightSwitch.dll): data workspaces, data services,
// entity sets and query methods. Not the real library: only the members the project uses. A data
// workspace makes its data services through the current application's IDataServiceFactory; a query
// runs by name on the data service's implementation; saving validates, then hands the changes on.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.Framework
{
    public sealed class EntitySetDetails
    {
        internal EntitySetDetails(IDataService dataService, string name)
        {
            DataService = dataService;
            Name = name;
        }

        public IDataService DataService { get; }
        public string Name { get; }

        internal void Track(IEntityDetails entity) => ((IDataServiceTracking)DataService.Details).Track(entity);
        internal void Untrack(IEntityDetails entity) => ((IDataServiceTracking)DataService.Details).Untrack(entity);
    }

    /// <summary>An entity set of a data service; enumerating it runs its &lt;Set&gt;_All query.</summary>
    public sealed class EntitySet<T> : IEnumerable<T> where T : class, IEntityObject
    {
        private readonly Func<IEntityImplementation, T> entityFor;
        private readonly Func<T> addNew;

        internal EntitySet(IDataService dataService, string name)
        {
            Details = new EntitySetDetails(dataService, name);
            var details = typeof(EntityDetails<,>).MakeGenericType(typeof(T), typeof(T).BaseType.GetGenericArguments()[1]);
            var flags = System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.NonPublic;
            var entityForMethod = details.GetMethod("EntityFor", flags);
            var addNewMethod = details.GetMethod("AddNew", flags);
            entityFor = i => (T)entityForMethod.Invoke(null, new object[] { this, i });
            addNew = () => (T)addNewMethod.Invoke(null, new object[] { this });
        }

        public EntitySetDetails Details { get; }

        /// <summary>Creates the entity through its type's entry, gives it a new implementation entity
        /// and runs the type's created hook.</summary>
        public T AddNew() => addNew();

        internal IList<T> Materialize(IEnumerable implementations) =>
            implementations.Cast<IEntityImplementation>().Select(entityFor).Where(e => e.Details.EntityState != EntityState.Deleted).ToList();

        public IEnumerator<T> GetEnumerator() =>
            Materialize(Details.DataService.Details.Implementation.ExecuteQuery(Details.Name + "_All", new object[0])).GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Microsoft.LightSwitch.Framework.Base
{
    public abstract class DataService<TDataService, TDetails> : IDataService
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        protected DataService()
        {
            Details = new TDetails { DataService = (TDataService)this };
        }

        public TDetails Details { get; }
        IDataServiceDetails IDataService.Details => Details;

        /// <summary>Validates every added or modified entity, then hands the added, modified and
        /// deleted implementation entities to the implementation.</summary>
        public void SaveChanges() => Details.SaveChanges();
    }

    public abstract class DataWorkspace<TDataWorkspace, TDetails> : IDataWorkspace
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        protected DataWorkspace()
        {
            Details = new TDetails();
        }

        public TDetails Details { get; }
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Base
{
    internal interface IDataServiceTracking
    {
        void Track(IEntityDetails entity);
        void Untrack(IEntityDetails entity);
        void Attach(IDataWorkspace workspace, IDataServiceImplementation implementation);
        EntitySet<T> EntitySetOf<T>() where T : class, IEntityObject;
    }

    public abstract class DataServiceDetails<TDataService, TDetails> : IDataServiceDetails, IDataServiceTracking
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal static readonly List<DataServiceEntry> Entries = new List<DataServiceEntry>();
        private readonly Dictionary<object, object> items = new Dictionary<object, object>();
        private readonly List<IEntityDetails> tracked = new List<IEntityDetails>();

        /// <summary>An entity set or query method of the data service type.</summary>
        public abstract class DataServiceEntry
        {
            protected DataServiceEntry(string name)
            {
                Name = name;
                Entries.Add(this);
            }
            public string Name { get; }
            internal abstract object CreateItem(TDetails details);
            internal virtual Type EntityType => null;
        }

        public TDataService DataService { get; internal set; }
        public IDataWorkspace DataWorkspace { get; private set; }
        public IDataServiceImplementation Implementation { get; private set; }

        void IDataServiceTracking.Attach(IDataWorkspace workspace, IDataServiceImplementation implementation)
        {
            DataWorkspace = workspace;
            Implementation = implementation;
        }

        void IDataServiceTracking.Track(IEntityDetails entity)
        {
            if (!tracked.Contains(entity)) tracked.Add(entity);
        }

        void IDataServiceTracking.Untrack(IEntityDetails entity) => tracked.Remove(entity);

        internal object GetItem(DataServiceEntry entry)
        {
            if (!items.TryGetValue(entry, out var item)) items[entry] = item = entry.CreateItem((TDetails)this);
            return item;
        }

        public EntitySet<T> EntitySetOf<T>() where T : class, IEntityObject =>
            (EntitySet<T>)GetItem(Entries.First(e => e.EntityType == typeof(T)));

        public static EntitySet<TEntity> GetValue<TEntity>(TDataService dataService, DataServiceEntitySetProperty<TDataService, TDetails, TEntity>.Entry entry) where TEntity : class, IEntityObject =>
            (EntitySet<TEntity>)dataService.Details.GetItem(entry);

        internal void SaveChanges()
        {
            // Validation here never stops the save. Each entity's Validate throws away the results
            // it gathers, so entities that break a rule still reach the implementation.
            // LightSwitch, by contrast, throws a ValidationException and saves nothing when an
            // entity has validation errors.
            foreach (var entity in tracked.Where(e => e.EntityState == EntityState.Added || e.EntityState == EntityState.Modified).ToList()) entity.Validate();
            var changes = tracked.ToList();
            IList<IEntityImplementation> In(EntityState state) => changes.Where(e => e.EntityState == state).Select(e => e.Implementation).ToList();
            Implementation.SaveChanges(In(EntityState.Added), In(EntityState.Modified), In(EntityState.Deleted));
            foreach (var entity in changes.Where(e => e.EntityState == EntityState.Deleted)) tracked.Remove(entity);
            foreach (var entity in tracked) entity.AcceptChanges();
        }
    }

    public abstract class DataServiceDetails<TDataService, TDetails, TPropertySet, TMethodSet> : DataServiceDetails<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TPropertySet : DataServicePropertySet<TDataService, TDetails>, new()
        where TMethodSet : DataServiceMethodSet<TDataService, TDetails>, new()
    {
        private TPropertySet properties;
        private TMethodSet methods;

        public TPropertySet Properties => properties ??= new TPropertySet { Details = (TDetails)(object)this };
        public TMethodSet Methods => methods ??= new TMethodSet { Details = (TDetails)(object)this };
    }

    public abstract class DataServicePropertySet<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal TDetails Details;
        protected object GetItem(DataServiceDetails<TDataService, TDetails>.DataServiceEntry entry) => Details.GetItem(entry);
    }

    public abstract class DataServiceMethodSet<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal TDetails Details;
        protected object GetItem(DataServiceDetails<TDataService, TDetails>.DataServiceEntry entry) => Details.GetItem(entry);
    }

    /// <summary>A call of a query method with its arguments.</summary>
    public sealed class MethodInvocation<TDataService, TDetails, TResult>
    {
        private readonly Func<TResult> execute;
        internal MethodInvocation(Func<TResult> execute) { this.execute = execute; }
        public TResult Execute() => execute();
    }

    public abstract class DataWorkspaceDetails<TDataWorkspace, TDetails>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        private readonly Dictionary<object, object> dataServices = new Dictionary<object, object>();

        internal object GetItem(object entry, Func<object> create)
        {
            if (!dataServices.TryGetValue(entry, out var item)) dataServices[entry] = item = create();
            return item;
        }

        /// <summary>The workspace's data service, made on first use by the current application's factory.</summary>
        public static TDataService GetValue<TDataService>(TDataWorkspace workspace, DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>.Entry entry)
            where TDataService : class, IDataService =>
            (TDataService)workspace.Details.GetItem(entry, () =>
            {
                var application = ApplicationProvider.Current as IHostedApplication
                    ?? throw new InvalidOperationException("No LightSwitch application is current.");
                var dataService = (TDataService)application.DataServiceFactory.CreateDataService(typeof(TDataService));
                var implementation = application.DataServiceFactory.CreateDataServiceImplementation(dataService);
                ((IDataServiceTracking)dataService.Details).Attach(workspace, implementation);
                return dataService;
            });
    }

    public abstract class DataWorkspaceDetails<TDataWorkspace, TDetails, TPropertySet> : DataWorkspaceDetails<TDataWorkspace, TDetails>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
        where TPropertySet : DataWorkspacePropertySet<TDataWorkspace, TDetails>, new()
    {
        private TPropertySet properties;
        public TPropertySet Properties => properties ??= new TPropertySet { Details = (TDetails)(object)this };
    }

    public abstract class DataWorkspacePropertySet<TDataWorkspace, TDetails>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        internal TDetails Details;
        protected object GetItem(object entry) => ((IDataWorkspaceEntry)entry).Property;
    }

    internal interface IDataWorkspaceEntry
    {
        object Property { get; }
    }
}

namespace Microsoft.LightSwitch.Details.Framework
{
    public sealed class DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
        where TDataService : class, IDataService
    {
        public struct Data { }

        public sealed class Entry : IDataWorkspaceEntry
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) { Name = name; }
            public string Name { get; }
            object IDataWorkspaceEntry.Property { get; } = new DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>();
        }
    }

    public sealed class DataServiceEntitySetProperty<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        public struct Data { }

        public sealed class Entry : DataServiceDetails<TDataService, TDetails>.DataServiceEntry
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name) { }
            internal override Type EntityType => typeof(TEntity);
            internal override object CreateItem(TDetails details) => new EntitySet<TEntity>(details.DataService, Name);
        }
    }

    /// <summary>A query that returns one entity: a _Single query fails on none, a _SingleOrDefault one gives null.</summary>
    public sealed class CreateScalarQueryMethod<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        private readonly string name;
        private readonly TDetails details;

        private CreateScalarQueryMethod(string name, TDetails details)
        {
            this.name = name;
            this.details = details;
        }

        public struct Data { }

        public sealed class Entry : DataServiceDetails<TDataService, TDetails>.DataServiceEntry
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name) { }
            internal override object CreateItem(TDetails details) => new CreateScalarQueryMethod<TDataService, TDetails, TEntity>(Name, details);
        }

        public MethodInvocation<TDataService, TDetails, TEntity> CreateInvocation(object[] args) =>
            new MethodInvocation<TDataService, TDetails, TEntity>(() =>
            {
                var found = details.EntitySetOf<TEntity>().Materialize(details.Implementation.ExecuteQuery(name, args));
                if (found.Count == 0 && !name.EndsWith("_SingleOrDefault", StringComparison.Ordinal))
                    throw new InvalidOperationException(name + " found no " + typeof(TEntity).Name + ".");
                return found.FirstOrDefault();
            });
    }

    /// <summary>A query that returns entities, run when its result is enumerated.</summary>
    public sealed class CreateQueryMethod<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        private readonly string name;
        private readonly TDetails details;

        private CreateQueryMethod(string name, TDetails details)
        {
            this.name = name;
            this.details = details;
        }

        public struct Data { }

        public sealed class Entry : DataServiceDetails<TDataService, TDetails>.DataServiceEntry
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name) { }
            internal override object CreateItem(TDetails details) => new CreateQueryMethod<TDataService, TDetails, TEntity>(Name, details);
        }

        public MethodInvocation<TDataService, TDetails, IDataServiceQueryable<TEntity>> CreateInvocation(object[] args) =>
            new MethodInvocation<TDataService, TDetails, IDataServiceQueryable<TEntity>>(() =>
                new DataServiceQueryable<TEntity>(() => details.EntitySetOf<TEntity>().Materialize(details.Implementation.ExecuteQuery(name, args))));
    }
}
