// Stand-in for the LightSwitch run time (Microsoft.LightSwitch.dll): the application, its model, the
// data service plumbing and the interfaces the generated code implements. Not the real library:
// only the members the project uses, each doing its work plainly.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel.Composition.Hosting;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Xml.Linq;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch
{
    public interface IDataService
    {
        IDataServiceDetails Details { get; }
    }

    public interface IDataServiceDetails
    {
        IDataWorkspace DataWorkspace { get; }
        IDataServiceImplementation Implementation { get; }
    }

    public interface IDataWorkspace { }

    public interface IApplication
    {
        ApplicationModel Model { get; }
    }

    public interface IApplication<TDataWorkspace> : IApplication
    {
        TDataWorkspace CreateDataWorkspace();
    }

    /// <summary>A query's results, fetched when enumerated.</summary>
    public interface IDataServiceQueryable<T> : IEnumerable<T> { }

    /// <summary>Handed to each property's validate hook when an entity is saved.</summary>
    public sealed class EntityValidationResultsBuilder { }
}

namespace Microsoft.LightSwitch.Internal
{
    public interface IEntityImplementationHost
    {
        void RaisePropertyChanged(string propertyName);
    }

    public interface IEntityImplementation
    {
        IEntityImplementationHost Host { get; }
        void Initialize(IEntityImplementationHost host);
    }

    /// <summary>What a tier's data access does for a data service.</summary>
    public interface IDataServiceImplementation
    {
        IEnumerable ExecuteQuery(string queryName, object[] parameters);
        IEntityImplementation CreateEntityImplementation(Type entityType);
        void SaveChanges(IList<IEntityImplementation> added, IList<IEntityImplementation> modified, IList<IEntityImplementation> deleted);
        int GetEntitySetCanInformation(string entitySetName);
        bool CanExecuteOperation(string operationName);
    }

    public interface IDataServiceFactory
    {
        IDataService CreateDataService(Type dataServiceType);
        IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) where TDataService : IDataService;
    }

    public interface ITypeMappingProvider
    {
        Type GetImplementationType(Type definitionType);
    }
}

namespace Microsoft.LightSwitch.Model
{
    public interface IApplicationDefinitionLoaderService
    {
        IEnumerable<Stream> LoadModelFragments();
    }

    public sealed class QueryParameter
    {
        public string Name { get; internal set; }
        public Type Type { get; internal set; }
    }

    public sealed class QueryDefinition
    {
        public string Name { get; internal set; }
        public string EntitySet { get; internal set; }
        public IList<QueryParameter> Parameters { get; internal set; }
    }

    public sealed class EntitySetDefinition
    {
        public string Name { get; internal set; }
        public string EntityType { get; internal set; }
    }

    /// <summary>The application definition (.lsml): entity sets, queries and permissions.</summary>
    public sealed class ApplicationModel
    {
        /// <summary>
        /// Maps only the Int32, String and Date parameter types, and any other type name makes Load
        /// throw KeyNotFoundException, whereas LightSwitch queries can also take parameters of
        /// other types, such as Boolean or Decimal.
        /// </summary>
        private static readonly Dictionary<string, Type> ParameterTypes = new Dictionary<string, Type>
        {
            ["Int32"] = typeof(int?), ["String"] = typeof(string), ["Date"] = typeof(DateTime?),
        };

        public IList<EntitySetDefinition> EntitySets { get; } = new List<EntitySetDefinition>();
        public IList<QueryDefinition> Queries { get; } = new List<QueryDefinition>();
        public IList<string> Permissions { get; } = new List<string>();

        public static ApplicationModel Load(IEnumerable<Stream> fragments)
        {
            var model = new ApplicationModel();
            foreach (var stream in fragments)
                using (stream)
                {
                    var root = XDocument.Load(stream).Root;
                    // Reads only the EntitySet, Query, Parameter and Permission elements of each
                    // fragment and skips everything else, whereas the LightSwitch model also
                    // defines entity types, their properties, and screens.
                    foreach (var set in root.Descendants(root.Name.Namespace + "EntitySet"))
                        model.EntitySets.Add(new EntitySetDefinition { Name = (string)set.Attribute("Name"), EntityType = (string)set.Attribute("EntityType") });
                    foreach (var query in root.Descendants(root.Name.Namespace + "Query"))
                        model.Queries.Add(new QueryDefinition
                        {
                            Name = (string)query.Attribute("Name"),
                            EntitySet = (string)query.Attribute("EntitySet"),
                            Parameters = query.Elements(root.Name.Namespace + "Parameter")
                                .Select(p => new QueryParameter { Name = (string)p.Attribute("Name"), Type = ParameterTypes[(string)p.Attribute("Type")] }).ToList(),
                        });
                    foreach (var permission in root.Descendants(root.Name.Namespace + "Permission"))
                        model.Permissions.Add((string)permission.Attribute("Name"));
                }
            return model;
        }
    }
}

namespace Microsoft.LightSwitch.Security
{
    public static class ApplicationPermissions
    {
        public static ReadOnlyCollection<string> AllPermissions =>
            new ReadOnlyCollection<string>(Framework.Base.ApplicationProvider.Current?.Model.Permissions.ToList() ?? new List<string>());
    }
}

namespace Microsoft.LightSwitch.Framework.Base
{
    /// <summary>The application of the tier that is running: an ambient value.</summary>
    public static class ApplicationProvider
    {
        private static readonly AsyncLocal<IApplication> current = new AsyncLocal<IApplication>();

        public static IApplication Current
        {
            get => current.Value;
            set => current.Value = value;
        }

        /// <summary>Makes an application current until the returned scope is disposed.</summary>
        public static IDisposable Use(IApplication application)
        {
            var previous = Current;
            Current = application;
            return new Scope(() => Current = previous);
        }

        private sealed class Scope : IDisposable
        {
            private readonly Action end;
            public Scope(Action end) { this.end = end; }
            public void Dispose() => end();
        }
    }
}

namespace Microsoft.LightSwitch.Runtime
{
    /// <summary>One tier of the application, composed from the MEF exports of its assemblies: its
    /// data service factory, its type mappings and its model loader.</summary>
    public interface IHostedApplication : IApplication
    {
        IDataServiceFactory DataServiceFactory { get; }
        IEnumerable<ITypeMappingProvider> TypeMappings { get; }
        IReadOnlyList<Assembly> Assemblies { get; }
    }

    public sealed class HostedApplication<TDataWorkspace> : IApplication<TDataWorkspace>, IHostedApplication where TDataWorkspace : new()
    {
        public HostedApplication(params Assembly[] assemblies)
        {
            Assemblies = assemblies;
            var container = new CompositionContainer(new AggregateCatalog(assemblies.Select(a => new AssemblyCatalog(a))));
            DataServiceFactory = container.GetExportedValue<IDataServiceFactory>();
            TypeMappings = container.GetExportedValues<ITypeMappingProvider>().ToList();
            Model = ApplicationModel.Load(container.GetExportedValue<IApplicationDefinitionLoaderService>().LoadModelFragments());
        }

        public ApplicationModel Model { get; }
        public IDataServiceFactory DataServiceFactory { get; }
        public IEnumerable<ITypeMappingProvider> TypeMappings { get; }
        public IReadOnlyList<Assembly> Assemblies { get; }

        public TDataWorkspace CreateDataWorkspace() => new TDataWorkspace();
    }

    /// <summary>The base of each tier's generated data service factory; a type it does not know is not supported.</summary>
    public abstract class DataServiceFactoryBase : IDataServiceFactory
    {
        protected virtual IDataService CreateDataService(Type dataServiceType) =>
            throw new NotSupportedException("No data service " + dataServiceType.Name + ".");

        protected virtual IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) where TDataService : IDataService =>
            throw new NotSupportedException("No data service implementation for " + typeof(TDataService).Name + ".");

        IDataService IDataServiceFactory.CreateDataService(Type dataServiceType) => CreateDataService(dataServiceType);

        IDataServiceImplementation IDataServiceFactory.CreateDataServiceImplementation<TDataService>(TDataService dataService) => CreateDataServiceImplementation(dataService);
    }

    /// <summary>The server tier that the client's domain clients call.</summary>
    public static class ServiceHost
    {
        public static IHostedApplication Server { get; set; }
    }

    /// <summary>Answers what a data service allows, from its &lt;Set&gt;_CanRead/_CanInsert/_CanUpdate/_CanDelete
    /// and &lt;Query&gt;_CanExecute methods where it has them; allows where it has none.</summary>
    public static class DataServicePermissions
    {
        public const int CanRead = 1, CanInsert = 2, CanUpdate = 4, CanDelete = 8;

        public static int GetEntitySetCanInformation(IDataService dataService, string entitySetName) =>
            (Can(dataService, entitySetName + "_CanRead") ? CanRead : 0) | (Can(dataService, entitySetName + "_CanInsert") ? CanInsert : 0)
            | (Can(dataService, entitySetName + "_CanUpdate") ? CanUpdate : 0) | (Can(dataService, entitySetName + "_CanDelete") ? CanDelete : 0);

        public static bool CanExecuteOperation(IDataService dataService, string operationName) => Can(dataService, operationName + "_CanExecute");

        private static bool Can(IDataService dataService, string method)
        {
            var m = dataService.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic);
            if (m == null) return true;
            var args = new object[] { true };
            m.Invoke(dataService, args);
            return (bool)args[0];
        }
    }

    /// <summary>Enumerates the results of a query each time it is enumerated.</summary>
    internal sealed class DataServiceQueryable<T> : IDataServiceQueryable<T>
    {
        private readonly Func<IEnumerable<T>> run;
        public DataServiceQueryable(Func<IEnumerable<T>> run) { this.run = run; }
        public IEnumerator<T> GetEnumerator() => run().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
