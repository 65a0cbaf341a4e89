// Stand-in for the LightSwitch shell and its services host. It composes the server tier and the
// client tier from their MEF exports, loads the model through each tier's ApplicationDefinitionLoader,
// makes the client application current, opens a DataWorkspace and runs the shell's commands, one a
// line, from standard input.
using System;
using System.Collections;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using LightSwitchApplication;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Runtime;

namespace TMS.Host
{
    public static class Tiers
    {
        /// <summary>Composes both tiers; the client application is current when it returns.</summary>
        public static HostedApplication<DataWorkspace> Start()
        {
            Directory.SetCurrentDirectory(AppContext.BaseDirectory);
            var common = typeof(DataWorkspace).Assembly;
            ServiceHost.Server ??= new HostedApplication<DataWorkspace>(typeof(LightSwitchApplication.Implementation.ApplicationDataServiceImplementation).Assembly, common);
            client ??= new HostedApplication<DataWorkspace>(typeof(LightSwitchApplication.Implementation.ApplicationData).Assembly, common);
            ApplicationProvider.Current = client;
            return client;
        }

        private static HostedApplication<DataWorkspace> client;
    }

    public sealed class Shell
    {
        private readonly ApplicationModel model;
        private readonly TextWriter output;
        private readonly DataWorkspace workspace;
        private object current;

        public Shell(HostedApplication<DataWorkspace> application, TextWriter output)
        {
            model = application.Model;
            this.output = output;
            workspace = application.CreateDataWorkspace();
        }

        /// <summary>
        /// Reads shell commands as text lines from standard input and writes the results to the
        /// console, whereas the LightSwitch shell is a graphical desktop or browser client driven
        /// through screens.
        /// </summary>
        public static int Main()
        {
            var shell = new Shell(Tiers.Start(), Console.Out);
            string line;
            while ((line = Console.ReadLine()) != null) shell.Execute(line);
            return 0;
        }

        private LightSwitchApplication.ApplicationData Data => workspace.ApplicationData;

        public void Execute(string line)
        {
            var words = line.Split(' ', StringSplitOptions.RemoveEmptyEntries);
            if (words.Length == 0) return;
            try
            {
                switch (words[0])
                {
                    case "help": Help(); break;
                    case "sets": Sets(); break;
                    case "new": current = Invoke(Set(words[1]), "AddNew"); Show(); break;
                    case "open": current = Open(Set(words[1]), words[2]); Show(); break;
                    case "set": Assign(words[1], string.Join(" ", words.Skip(2))); Show(); break;
                    case "show": Show(); break;
                    case "list": foreach (var entity in (IEnumerable)Set(words[1])) output.WriteLine(Describe(entity)); break;
                    case "query": Query(words[1], words.Skip(2).ToArray()); break;
                    case "delete": ((IEntityObject)Current).Details.Delete(); output.WriteLine("deleted"); break;
                    case "save": Data.SaveChanges(); output.WriteLine("saved"); break;
                    case "permissions": foreach (var p in Permissions.AllPermissions) output.WriteLine(p); break;
                    default: throw new InvalidOperationException("unknown command " + words[0] + "; try help");
                }
            }
            catch (Exception e)
            {
                output.WriteLine(Error(e));
            }
        }

        private static string Error(Exception e)
        {
            while (e is TargetInvocationException && e.InnerException != null) e = e.InnerException;
            return "error: " + (e is IndexOutOfRangeException ? "missing argument" : e.Message);
        }

        private object Current => current ?? throw new InvalidOperationException("no current entity; use new or open");

        private void Help()
        {
            output.WriteLine("commands: help, sets, new <Set>, open <Set> <Id>, set <Property> <value>, show, list <Set>, query <Query> [args...], delete, save, permissions");
            output.WriteLine("entity sets: " + string.Join(", ", model.EntitySets.Select(s => s.Name)));
            foreach (var q in model.Queries)
                output.WriteLine("query " + q.Name + "(" + string.Join(", ", q.Parameters.Select(p => p.Name)) + ") -> " + q.EntitySet);
        }

        private void Sets()
        {
            foreach (var set in model.EntitySets)
            {
                var can = Data.Details.Implementation.GetEntitySetCanInformation(set.Name);
                var allowed = new[] { (DataServicePermissions.CanRead, "read"), (DataServicePermissions.CanInsert, "insert"), (DataServicePermissions.CanUpdate, "update"), (DataServicePermissions.CanDelete, "delete") }
                    .Where(a => (can & a.Item1) != 0).Select(a => a.Item2);
                output.WriteLine(set.Name + ": " + string.Join(" ", allowed));
            }
        }

        private object Set(string name)
        {
            if (!model.EntitySets.Any(s => s.Name == name)) throw new InvalidOperationException("no entity set " + name);
            return typeof(LightSwitchApplication.ApplicationData).GetProperty(name).GetValue(Data);
        }

        private static object Invoke(object target, string method, params object[] args) => target.GetType().GetMethod(method).Invoke(target, args);

        private object Open(object set, string id)
        {
            var name = model.EntitySets.First(s => set.GetType().GetGenericArguments()[0].Name == s.EntityType).Name;
            return Invoke(Data, name + "_SingleOrDefault", (int?)int.Parse(id, CultureInfo.InvariantCulture))
                ?? throw new InvalidOperationException("no " + set.GetType().GetGenericArguments()[0].Name + " " + id);
        }

        private void Assign(string name, string text)
        {
            var property = Current.GetType().GetProperty(name) ?? throw new InvalidOperationException("no property " + name);
            if (!property.CanWrite) throw new InvalidOperationException(name + " cannot be set");
            object value = null;
            if (text != "null")
                value = typeof(IEntityObject).IsAssignableFrom(property.PropertyType)
                    ? Open(Set(model.EntitySets.First(s => s.EntityType == property.PropertyType.Name).Name), text)
                    : Parse(text, property.PropertyType);
            property.SetValue(Current, value);
        }

        private static object Parse(string text, Type type)
        {
            if (text == "null") return null;
            type = Nullable.GetUnderlyingType(type) ?? type;
            if (type == typeof(DateTime)) return DateTime.Parse(text, CultureInfo.InvariantCulture);
            return Convert.ChangeType(text, type, CultureInfo.InvariantCulture);
        }

        private void Query(string name, string[] args)
        {
            var query = model.Queries.FirstOrDefault(q => q.Name == name) ?? throw new InvalidOperationException("no query " + name);
            if (args.Length != query.Parameters.Count) throw new InvalidOperationException(name + " takes " + query.Parameters.Count + " arguments");
            if (!Data.Details.Implementation.CanExecuteOperation(name)) throw new InvalidOperationException("the server does not allow " + name);
            var result = Invoke(Data, name, query.Parameters.Select((p, i) => Parse(args[i], p.Type)).ToArray());
            if (result is IEnumerable entities)
            {
                var count = 0;
                foreach (var entity in entities) { output.WriteLine(Describe(entity)); count++; }
                output.WriteLine(count + " found");
            }
            else output.WriteLine(result == null ? "none found" : Describe(result));
        }

        private void Show()
        {
            foreach (var property in Properties(Current))
                output.WriteLine("  " + property.Name + " = " + Read(property, Current));
        }

        private static PropertyInfo[] Properties(object entity) =>
            entity.GetType().GetProperties(BindingFlags.Instance | BindingFlags.Public | BindingFlags.DeclaredOnly).Where(p => !p.Name.EndsWith("Query", StringComparison.Ordinal)).ToArray();

        private static string Describe(object entity) =>
            entity.GetType().Name + " " + string.Join(", ", Properties(entity).Where(p => !typeof(IEnumerable).IsAssignableFrom(p.PropertyType) || p.PropertyType == typeof(string))
                .Select(p => p.Name + "=" + Read(p, entity)));

        /// <summary>A property's value, or the error that reading it gives in its place, as a screen shows it on that field alone.</summary>
        private static string Read(PropertyInfo property, object entity)
        {
            try { return Format(property.GetValue(entity)); }
            catch (Exception e) { return Error(e); }
        }

        private static string Format(object value) => value switch
        {
            null => "null",
            IEntityObject e => "#" + e.GetType().GetProperty("Id").GetValue(e),
            DateTime d => d.TimeOfDay == TimeSpan.Zero ? d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) : d.ToString("s", CultureInfo.InvariantCulture),
            string s => s,
            IEnumerable items => items.Cast<object>().Count() + " items",
            IFormattable f => f.ToString(null, CultureInfo.InvariantCulture),
            _ => value.ToString(),
        };
    }
}
