// Stand-in for the LightSwitch server run time (Microsoft.LightSwitch.ServerGenerated.Implementation):
// the base classes of the generated data service factory, data service implementation and domain
// service. Not the real library: only the members the project uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects;
using System.Linq;
using System.Reflection;
using System.ServiceModel.DomainServices.Server;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    public abstract class DataServiceFactory : DataServiceFactoryBase { }

    /// <summary>Runs a data service's queries and saves over an Entity Framework object context.</summary>
    public abstract class DataServiceImplementation<TContext> : IDataServiceImplementation where TContext : ObjectContext
    {
        private TContext context;

        protected DataServiceImplementation(IDataService dataService) { DataService = dataService; }

        public IDataService DataService { get; }
        public TContext ObjectContext => context ??= CreateObjectContext();

        protected abstract TContext CreateObjectContext();
        protected abstract IEntityImplementation CreateEntityImplementation<T>();

        protected virtual object CreateObject(Type type) => throw new NotSupportedException("No entity type " + type.Name + ".");

        internal object NewObject(Type type) => CreateObject(type);

        /// <summary>The database of the named connection; each name is one in-memory database.</summary>
        protected string GetEntityConnectionString(string connectionStringName, string metadata, string providerName) =>
            "name=" + connectionStringName + ";metadata=" + metadata + ";provider=" + providerName;

        protected ObjectQuery<T> CreateQuery<T>(string queryString) => ObjectContext.CreateQuery<T>(queryString);

        /// <summary>Calls the public query method of that name with the arguments.</summary>
        protected IQueryable<T> GetQuery<T>(string queryName, params object[] parameters) => (IQueryable<T>)Run(queryName, parameters);

        internal IQueryable Run(string queryName, object[] parameters)
        {
            var method = GetType().GetMethod(queryName, BindingFlags.Instance | BindingFlags.Public)
                ?? throw new InvalidOperationException("No query " + queryName + ".");
            return (IQueryable)method.Invoke(this, parameters ?? new object[0]);
        }

        IEnumerable IDataServiceImplementation.ExecuteQuery(string queryName, object[] parameters) => Run(queryName, parameters).Cast<object>().ToList();

        IEntityImplementation IDataServiceImplementation.CreateEntityImplementation(Type entityType) =>
            (IEntityImplementation)typeof(DataServiceImplementation<TContext>).GetMethod(nameof(CreateEntityImplementation), BindingFlags.Instance | BindingFlags.NonPublic)
                .MakeGenericMethod(entityType).Invoke(this, null);

        /// <summary>Adds the new entities, marks the changed ones, deletes the deleted ones and saves the context.</summary>
        void IDataServiceImplementation.SaveChanges(IList<IEntityImplementation> added, IList<IEntityImplementation> modified, IList<IEntityImplementation> deleted)
        {
            foreach (var entity in added) ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added);
            foreach (var entity in modified) ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Modified);
            foreach (var entity in deleted) ObjectContext.DeleteObject(entity);
            ObjectContext.SaveChanges();
        }

        int IDataServiceImplementation.GetEntitySetCanInformation(string entitySetName) => DataServicePermissions.GetEntitySetCanInformation(DataService, entitySetName);

        bool IDataServiceImplementation.CanExecuteOperation(string operationName) => DataServicePermissions.CanExecuteOperation(DataService, operationName);
    }

    /// <summary>What the client calls: queries by name through the data service that CreateDataService
    /// gives, and submits through Insert/Update/Delete&lt;Type&gt;.</summary>
    public abstract class DomainService<TContext> where TContext : ObjectContext
    {
        private IDataService dataService;

        protected abstract IDataService CreateDataService();

        private IDataService DataService => dataService ??= CreateDataService();
        internal DataServiceImplementation<TContext> Implementation => (DataServiceImplementation<TContext>)DataService.Details.Implementation;

        public TContext ObjectContext => Implementation.ObjectContext;
        public ChangeSet ChangeSet { get; private set; }

        protected IQueryable<T> GetQuery<T>(string queryName, string frameworkOperators, params object[] parameters)
        {
            if (frameworkOperators != null) throw new NotSupportedException("Framework operators are not applied by this host.");
            return (IQueryable<T>)Implementation.Run(queryName, parameters);
        }

        protected void DeleteEntity(object entity) => ObjectContext.DeleteObject(entity);

        protected int GetEntitySetCanInformation(string entitySetName) => DataServicePermissions.GetEntitySetCanInformation(DataService, entitySetName);

        protected bool CanExecuteOperation(string operationName) => DataServicePermissions.CanExecuteOperation(DataService, operationName);

        /// <summary>Makes a server entity of the data service implementation.</summary>
        public object CreateEntity(Type type) => Implementation.NewObject(type);

        /// <summary>Calls Insert, Update or Delete&lt;Type&gt; for each entry, then saves the context.</summary>
        public bool Submit(ChangeSet changeSet)
        {
            ChangeSet = changeSet;
            foreach (var entry in changeSet.ChangeSetEntries)
                GetType().GetMethod(entry.Operation + entry.Entity.GetType().Name).Invoke(this, new[] { entry.Entity });
            ObjectContext.SaveChanges();
            return true;
        }
    }
}
