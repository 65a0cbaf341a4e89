// Stand-in for the LightSwitch client run time (Microsoft.LightSwitch.ClientGenerated.Implementation):
// the base classes of the generated client data service factory and domain context, and the domain
// client that stands in for WCF by calling the server's domain service in this process. Not the real
// library: only the members the project uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ServiceModel.DomainServices.Client;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;
using Server = System.ServiceModel.DomainServices.Server;

namespace Microsoft.LightSwitch.ClientGenerated.Implementation
{
    public abstract class DataServiceFactory : DataServiceFactoryBase { }

    /// <summary>The client tier's data access: keeps loaded client entities in its entity container,
    /// one per key, and runs every query and submit through its domain client.</summary>
    public abstract class DomainContext : IDataServiceImplementation
    {
        private EntityContainer container;

        protected DomainContext(IDataService dataService, DomainClient domainClient)
        {
            DataService = dataService;
            DomainClient = domainClient;
        }

        public IDataService DataService { get; }
        public DomainClient DomainClient { get; }

        public EntityContainer EntityContainer
        {
            get
            {
                if (container == null)
                {
                    container = CreateEntityContainer();
                    container.LoadEntities = LoadAll;
                }
                return container;
            }
        }

        protected abstract EntityContainer CreateEntityContainer();
        protected abstract IEntityImplementation CreateEntityImplementation<T>();

        /// <summary>
        /// Unlike the real method, which builds a WCF client that calls the service at this address
        /// over the network, this stub keeps the address only to find the server's domain service
        /// type by name in this process: ".svc" is dropped and each "-" becomes ".", so a relative
        /// address such as "A-B-C.svc" names the type A.B.C.
        /// </summary>
        public static DomainClient CreateWcfDomainClient<TContract>(Uri serviceUri) => new InProcessDomainClient(typeof(TContract), serviceUri);

        /// <summary>Loads the entities of a type that a navigation needs, through its set's _All query.</summary>
        private void LoadAll(Type entityType)
        {
            var set = ApplicationProvider.Current?.Model.EntitySets.FirstOrDefault(s => s.EntityType == entityType.Name);
            if (set != null) Load(set.Name + "_All", new object[0]);
        }

        /// <summary>
        /// This stub always passes null as frameworkOperators, so no filter, sort or paging
        /// operators from the client reach the server query, unlike the real client, which sends
        /// the query's operators with the call.
        /// </summary>
        private IList<Entity> Load(string queryName, object[] parameters) =>
            DomainClient.Query(queryName, null, parameters).Select(e => Merge(e)).ToList();

        /// <summary>The container's entity with the loaded one's key, its data members refreshed unless it has changes.</summary>
        private Entity Merge(Entity loaded)
        {
            var present = EntityContainer.GetEntitySet(loaded.GetType()).Attach(loaded);
            if (present != loaded && present.EntityState == System.ServiceModel.DomainServices.Client.EntityState.Unmodified)
                DataMembers.Copy(loaded, present);
            return present;
        }

        IEnumerable IDataServiceImplementation.ExecuteQuery(string queryName, object[] parameters) => Load(queryName, parameters);

        IEntityImplementation IDataServiceImplementation.CreateEntityImplementation(Type entityType)
        {
            var application = (IHostedApplication)ApplicationProvider.Current;
            var implementationType = application.TypeMappings.Select(m => m.GetImplementationType(entityType)).First(t => t != null);
            var entity = (IEntityImplementation)typeof(DomainContext).GetMethod(nameof(CreateEntityImplementation), BindingFlags.Instance | BindingFlags.NonPublic)
                .MakeGenericMethod(implementationType).Invoke(this, null);
            EntityContainer.GetEntitySet(implementationType).Add((Entity)entity);
            return entity;
        }

        void IDataServiceImplementation.SaveChanges(IList<IEntityImplementation> added, IList<IEntityImplementation> modified, IList<IEntityImplementation> deleted)
        {
            var entries = added.Select(e => new ChangeSetEntry { Entity = (Entity)e, Operation = EntityOperationType.Insert })
                .Concat(modified.Select(e => new ChangeSetEntry { Entity = (Entity)e, OriginalEntity = ((Entity)e).GetOriginal() ?? (Entity)e, Operation = EntityOperationType.Update }))
                .Concat(deleted.Select(e => new ChangeSetEntry { Entity = (Entity)e, Operation = EntityOperationType.Delete }))
                .ToList();
            for (var i = 0; i < entries.Count; i++) entries[i].Id = i;
            DomainClient.Submit(entries);
            foreach (var entry in entries)
            {
                if (entry.Operation == EntityOperationType.Delete) entry.Entity.EntitySet.Detach(entry.Entity);
                else entry.Entity.EntitySet.AcceptChanges(entry.Entity);
            }
        }

        int IDataServiceImplementation.GetEntitySetCanInformation(string entitySetName) => (int)DomainClient.Invoke("__GetEntitySetCanInformation", new object[] { entitySetName });

        bool IDataServiceImplementation.CanExecuteOperation(string operationName) => (bool)DomainClient.Invoke("__CanExecuteOperation", new object[] { operationName });
    }

    /// <summary>Copies data members (scalar properties found on both sides) between client and server entities by name.</summary>
    internal static class DataMembers
    {
        private static bool IsData(Type type) =>
            type.IsPrimitive || type.IsEnum || type == typeof(string) || type == typeof(decimal) || type == typeof(DateTime)
            || (Nullable.GetUnderlyingType(type) != null && IsData(Nullable.GetUnderlyingType(type)));

        public static void Copy(object from, object to)
        {
            foreach (var source in from.GetType().GetProperties().Where(p => IsData(p.PropertyType) && p.GetCustomAttribute<DataMemberAttribute>() != null))
            {
                var target = to.GetType().GetProperty(source.Name);
                if (target != null && target.CanWrite && target.PropertyType == source.PropertyType) target.SetValue(to, source.GetValue(from));
            }
        }
    }

    /// <summary>Stands in for WCF: calls, in this process and with the server application current, the
    /// domain service that the relative address names, by the operation names of the contract.</summary>
    internal sealed class InProcessDomainClient : DomainClient
    {
        private readonly Type contract;
        private readonly string serviceTypeName;

        public InProcessDomainClient(Type contract, Uri serviceUri)
        {
            this.contract = contract;
            serviceTypeName = serviceUri.OriginalString.Replace(".svc", "").Replace('-', '.');
        }

        private MethodInfo Operation(string name) =>
            contract.GetMethods().First(m => m.GetCustomAttribute<OperationContractAttribute>()?.Action?.EndsWith("/" + name, StringComparison.Ordinal) == true);

        private T Call<T>(Func<object, T> call)
        {
            var server = ServiceHost.Server ?? throw new InvalidOperationException("No server tier is hosted.");
            using (ApplicationProvider.Use(server))
            {
                var serviceType = server.Assemblies.Select(a => a.GetType(serviceTypeName)).First(t => t != null);
                try
                {
                    return call(Activator.CreateInstance(serviceType));
                }
                catch (TargetInvocationException e) when (e.InnerException != null)
                {
                    throw e.InnerException;
                }
            }
        }

        public override IEnumerable<Entity> Query(string queryName, string frameworkOperators, object[] parameters)
        {
            var begin = Operation(queryName);
            var clientType = contract.GetMethod("End" + begin.Name.Substring(5)).ReturnType.GetGenericArguments()[0];
            return Call(service =>
            {
                var results = (IQueryable)service.GetType().GetMethod(queryName).Invoke(service, new object[] { frameworkOperators }.Concat(parameters).ToArray());
                return results.Cast<object>().ToList().Select(s =>
                {
                    var entity = (Entity)Activator.CreateInstance(clientType);
                    DataMembers.Copy(s, entity);
                    return entity;
                }).ToList();
            });
        }

        /// <summary>Makes a server entity for each entry, links the new ones saved together, submits, then
        /// copies the keys and foreign keys given by the server back.</summary>
        public override IEnumerable<ChangeSetEntry> Submit(IEnumerable<ChangeSetEntry> changeSet)
        {
            Operation("SubmitChanges");
            var entries = changeSet.ToList();
            var links = (from entry in entries
                         where entry.Operation != EntityOperationType.Delete
                         from reference in entry.Entity.GetType().GetProperties()
                         where typeof(Entity).IsAssignableFrom(reference.PropertyType)
                         let related = reference.GetValue(entry.Entity) as Entity
                         where related != null && related.EntityState == System.ServiceModel.DomainServices.Client.EntityState.New
                         select (entry.Entity, reference.Name, related)).ToList();
            return Call(service =>
            {
                object ServerEntity(Entity e)
                {
                    var type = service.GetType().GetMethod("Insert" + e.GetType().Name).GetParameters()[0].ParameterType;
                    var s = service.GetType().GetMethod("CreateEntity").Invoke(service, new object[] { type });
                    DataMembers.Copy(e, s);
                    return s;
                }
                var servers = entries.ToDictionary(e => e.Entity, e => ServerEntity(e.Entity));
                foreach (var (entity, name, related) in links.Where(l => servers.ContainsKey(l.related)))
                    servers[entity].GetType().GetProperty(name).SetValue(servers[entity], servers[related]);
                var serverEntries = entries.Select(e => new Server.ChangeSetEntry(e.Id, servers[e.Entity],
                    e.OriginalEntity == null ? null : ServerEntity(e.OriginalEntity), (Server.DomainOperation)Enum.Parse(typeof(Server.DomainOperation), e.Operation.ToString())));
                service.GetType().GetMethod("Submit").Invoke(service, new object[] { new Server.ChangeSet(serverEntries) });
                foreach (var entry in entries.Where(e => e.Operation != EntityOperationType.Delete)) DataMembers.Copy(servers[entry.Entity], entry.Entity);
                return entries;
            });
        }

        public override object Invoke(string operationName, object[] parameters)
        {
            Operation(operationName);
            return Call(service => service.GetType().GetMethod(operationName).Invoke(service, parameters));
        }
    }
}
