// Stand-in for Entity Framework 4 (System.Data.Entity). Not the real library: only the members the
// project's server tier uses. The database is in memory, one per connection string, kept for the
// life of the process and shared by every context opened on that connection string.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.Serialization;

namespace System.Data
{
    [Flags]
    public enum EntityState { Detached = 1, Unchanged = 2, Added = 4, Deleted = 8, Modified = 16 }
}

namespace System.Data.Objects
{
    /// <summary>The rows of one connection string: set name to key to scalar values.</summary>
    internal sealed class InMemoryDatabase
    {
        private static readonly Dictionary<string, InMemoryDatabase> Databases = new Dictionary<string, InMemoryDatabase>();
        internal readonly Dictionary<string, SortedDictionary<int, Dictionary<string, object>>> Rows = new Dictionary<string, SortedDictionary<int, Dictionary<string, object>>>();
        private readonly Dictionary<string, int> lastKeys = new Dictionary<string, int>();

        internal static InMemoryDatabase Open(string connectionString)
        {
            lock (Databases)
            {
                if (!Databases.TryGetValue(connectionString ?? "", out var db)) Databases[connectionString ?? ""] = db = new InMemoryDatabase();
                return db;
            }
        }

        internal SortedDictionary<int, Dictionary<string, object>> Set(string name)
        {
            if (!Rows.TryGetValue(name, out var rows)) Rows[name] = rows = new SortedDictionary<int, Dictionary<string, object>>();
            return rows;
        }

        internal int NextKey(string set)
        {
            lastKeys.TryGetValue(set, out var last);
            return lastKeys[set] = last + 1;
        }
    }

    /// <summary>What the stand-in knows of an entity type: its key and its scalar properties.</summary>
    internal sealed class EntityTypeInfo
    {
        private static readonly Dictionary<Type, EntityTypeInfo> Infos = new Dictionary<Type, EntityTypeInfo>();
        internal PropertyInfo Key;
        internal PropertyInfo[] Scalars;

        internal static EntityTypeInfo Of(Type type)
        {
            lock (Infos)
            {
                if (Infos.TryGetValue(type, out var info)) return info;
                var scalars = type.GetProperties().Where(p => p.GetCustomAttribute<EdmScalarPropertyAttribute>() != null).ToArray();
                info = new EntityTypeInfo { Scalars = scalars, Key = scalars.First(p => p.GetCustomAttribute<EdmScalarPropertyAttribute>().EntityKeyProperty) };
                return Infos[type] = info;
            }
        }

        internal static int KeyOf(object entity) => (int)Of(entity.GetType()).Key.GetValue(entity);
    }

    public class ObjectContext : IDisposable
    {
        private readonly InMemoryDatabase database;
        private readonly Dictionary<Type, string> setNames = new Dictionary<Type, string>();
        private readonly Dictionary<(string, int), EntityObject> tracked = new Dictionary<(string, int), EntityObject>();
        private readonly List<EntityObject> added = new List<EntityObject>();

        /// <summary>
        /// This stub ignores defaultContainerName and opens the shared in-memory rows for the
        /// connection string, unlike Entity Framework, which uses the name as its model's default
        /// container and connects to a real database.
        /// </summary>
        public ObjectContext(string connectionString, string defaultContainerName)
        {
            database = InMemoryDatabase.Open(connectionString);
            ObjectStateManager = new ObjectStateManager(this);
        }

        public ObjectStateManager ObjectStateManager { get; }

        protected ObjectSet<TEntity> CreateObjectSet<TEntity>(string entitySetName) where TEntity : class
        {
            setNames[typeof(TEntity)] = entitySetName;
            return new ObjectSet<TEntity>(this, entitySetName);
        }

        /// <summary>Takes an Entity SQL set reference such as "[Sources]" and queries what is saved.</summary>
        public ObjectQuery<T> CreateQuery<T>(string queryString)
        {
            // Other Entity SQL text is not parsed here: the brackets are trimmed and the rest is
            // taken as a set name, whereas Entity Framework parses and runs the full Entity SQL
            // query.
            return new ObjectQuery<T>(this, queryString.Trim().TrimStart('[').TrimEnd(']'));
        }

        public void AddObject(string entitySetName, object entity)
        {
            var e = (EntityObject)entity;
            setNames[e.GetType()] = entitySetName;
            e.Track(this, EntityState.Added);
            if (!added.Contains(e)) added.Add(e);
        }

        public void AttachTo(string entitySetName, object entity)
        {
            var e = (EntityObject)entity;
            setNames[e.GetType()] = entitySetName;
            // Attaching a second object whose key is already tracked replaces the first one here,
            // unlike Entity Framework, which throws InvalidOperationException for the duplicate
            // key.
            tracked[(entitySetName, EntityTypeInfo.KeyOf(e))] = e;
            e.Track(this, EntityState.Unchanged);
        }

        public void DeleteObject(object entity)
        {
            var e = (EntityObject)entity;
            if (e.EntityState == EntityState.Added) { added.Remove(e); e.Track(null, EntityState.Detached); }
            else e.Track(this, EntityState.Deleted);
        }

        internal void ChangeState(EntityObject e, EntityState state)
        {
            if (state == EntityState.Added) AddObject(SetNameOf(e.GetType()), e);
            else if (state == EntityState.Deleted) DeleteObject(e);
            else
            {
                if (e.EntityState == EntityState.Detached || e.EntityState == EntityState.Added) { added.Remove(e); AttachTo(SetNameOf(e.GetType()), e); }
                e.Track(this, state);
            }
        }

        /// <summary>Finds the set of an entity type through the context's ObjectSet properties.</summary>
        internal string SetNameOf(Type type)
        {
            if (!setNames.ContainsKey(type))
                foreach (var p in GetType().GetProperties().Where(p => p.PropertyType.IsGenericType && p.PropertyType.GetGenericTypeDefinition() == typeof(ObjectSet<>)))
                    p.GetValue(this);
            return setNames[type];
        }

        /// <summary>The saved rows of a set as tracked objects (a tracked object keeps its current values), then the added ones.</summary>
        internal IEnumerable<EntityObject> Entities(Type type, string set)
        {
            set = set ?? SetNameOf(type);
            var result = new List<EntityObject>();
            foreach (var row in database.Set(set).ToList())
            {
                var e = Materialize(type, set, row.Key, row.Value);
                if (e.EntityState != EntityState.Deleted) result.Add(e);
            }
            result.AddRange(added.Where(type.IsInstanceOfType));
            return result;
        }

        internal EntityObject Find(Type type, int key)
        {
            var set = SetNameOf(type);
            if (tracked.TryGetValue((set, key), out var e)) return e.EntityState == EntityState.Deleted ? null : e;
            return database.Set(set).TryGetValue(key, out var row) ? Materialize(type, set, key, row) : null;
        }

        private EntityObject Materialize(Type type, string set, int key, Dictionary<string, object> row)
        {
            if (tracked.TryGetValue((set, key), out var e)) return e;
            e = (EntityObject)Activator.CreateInstance(type);
            foreach (var p in EntityTypeInfo.Of(type).Scalars) p.SetValue(e, row[p.Name]);
            tracked[(set, key)] = e;
            e.Track(this, EntityState.Unchanged);
            return e;
        }

        /// <summary>Gives added entities the next keys, brings foreign keys in step with the
        /// navigation properties, writes added and modified rows and removes deleted ones.</summary>
        public int SaveChanges()
        {
            // Keys for added entities come from a per-set counter, so the first save into a set
            // gives 1, then 2, and any key set beforehand is overwritten; Entity Framework instead
            // keeps a key set by the caller unless the store generates it.
            foreach (var e in added)
            {
                EntityTypeInfo.Of(e.GetType()).Key.SetValue(e, database.NextKey(SetNameOf(e.GetType())));
            }
            foreach (var e in added.Concat(tracked.Values).ToList()) e.RelationshipManager.SyncForeignKeys();
            var count = 0;
            foreach (var e in added.Concat(tracked.Values).ToList())
            {
                var set = SetNameOf(e.GetType());
                var key = EntityTypeInfo.KeyOf(e);
                switch (e.EntityState)
                {
                    case EntityState.Added:
                    case EntityState.Modified:
                        database.Set(set)[key] = EntityTypeInfo.Of(e.GetType()).Scalars.ToDictionary(p => p.Name, p => p.GetValue(e));
                        tracked[(set, key)] = e;
                        e.Track(this, EntityState.Unchanged);
                        count++;
                        break;
                    case EntityState.Deleted:
                        database.Set(set).Remove(key);
                        tracked.Remove((set, key));
                        e.Track(null, EntityState.Detached);
                        count++;
                        break;
                }
            }
            added.Clear();
            return count;
        }

        /// <summary>
        /// Does nothing here, unlike Entity Framework's Dispose, which releases the context's
        /// resources such as its connection; the added and tracked objects stay with this context.
        /// </summary>
        public void Dispose() { }
    }

    public sealed class ObjectStateManager
    {
        private readonly ObjectContext context;
        internal ObjectStateManager(ObjectContext context) { this.context = context; }

        public void ChangeObjectState(object entity, EntityState entityState) => context.ChangeState((EntityObject)entity, entityState);
    }

    /// <summary>A query over what is saved. It runs in memory when enumerated; a condition that
    /// meets a missing related entity is false, as a database's null comparison would be.</summary>
    public class ObjectQuery<T> : IOrderedQueryable<T>, IQueryProvider
    {
        internal readonly string EntitySetName;

        internal ObjectQuery(ObjectContext context, string entitySetName)
        {
            Context = context;
            EntitySetName = entitySetName;
            Expression = Expression.Constant(this);
        }

        private ObjectQuery(ObjectContext context, Expression expression)
        {
            Context = context;
            Expression = expression;
        }

        public ObjectContext Context { get; }
        public Type ElementType => typeof(T);
        public Expression Expression { get; }
        public IQueryProvider Provider => this;

        public IEnumerator<T> GetEnumerator() => ((IEnumerable<T>)new EnumerableQuery<T>(new InMemoryRewriter().Visit(Expression))).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        IQueryable IQueryProvider.CreateQuery(Expression expression) =>
            (IQueryable)Activator.CreateInstance(typeof(ObjectQuery<>).MakeGenericType(expression.Type.GetGenericArguments().Last()), BindingFlags.NonPublic | BindingFlags.Instance, null, new object[] { Context, expression }, null);
        IQueryable<TElement> IQueryProvider.CreateQuery<TElement>(Expression expression) => new ObjectQuery<TElement>(Context, expression);
        object IQueryProvider.Execute(Expression expression) => ((IQueryProvider)new EnumerableQuery<T>(Expression.Constant(Array.Empty<T>()))).Execute(new InMemoryRewriter().Visit(expression));
        TResult IQueryProvider.Execute<TResult>(Expression expression) => (TResult)((IQueryProvider)this).Execute(expression);

        internal IQueryable Materialize() => Context.Entities(typeof(T), EntitySetName).Cast<T>().ToList().AsQueryable();
    }

    /// <summary>Puts the saved rows in place of each set reference, compares text without regard to
    /// case, as the database's collation does, and makes each condition false where it meets a
    /// missing related entity.</summary>
    internal sealed class InMemoryRewriter : ExpressionVisitor
    {
        private static readonly MethodInfo Guard = typeof(InMemoryRewriter).GetMethod(nameof(NullIsFalse), BindingFlags.NonPublic | BindingFlags.Static);
        private static readonly MethodInfo CompareTo = typeof(string).GetMethod(nameof(string.CompareTo), new[] { typeof(string) });
        private static readonly MethodInfo IgnoringCase = typeof(InMemoryRewriter).GetMethod(nameof(CompareIgnoringCase), BindingFlags.NonPublic | BindingFlags.Static);

        protected override Expression VisitConstant(ConstantExpression node)
        {
            if (node.Value != null && node.Type.IsGenericType && node.Type.GetGenericTypeDefinition() == typeof(ObjectQuery<>))
                return Expression.Constant(node.Type.GetMethod("Materialize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(node.Value, null));
            return node;
        }

        protected override Expression VisitLambda<TDelegate>(Expression<TDelegate> node)
        {
            var body = Visit(node.Body);
            if (body.Type == typeof(bool)) body = Expression.Call(Guard, Expression.Lambda<Func<bool>>(body));
            return Expression.Lambda<TDelegate>(body, node.Parameters);
        }

        protected override Expression VisitMethodCall(MethodCallExpression node) =>
            node.Method == CompareTo ? Expression.Call(IgnoringCase, Visit(node.Object), Visit(node.Arguments[0])) : base.VisitMethodCall(node);

        /// <summary>A missing text fails as its own CompareTo would, so it still matches nothing.</summary>
        private static int CompareIgnoringCase(string text, string other) =>
            text == null ? throw new NullReferenceException() : string.Compare(text, other, StringComparison.CurrentCultureIgnoreCase);

        private static bool NullIsFalse(Func<bool> condition)
        {
            try { return condition(); }
            catch (NullReferenceException) { return false; }
        }
    }

    public class ObjectSet<TEntity> : ObjectQuery<TEntity> where TEntity : class
    {
        internal ObjectSet(ObjectContext context, string entitySetName) : base(context, entitySetName) { }

        public void AddObject(TEntity entity) => Context.AddObject(EntitySetName, entity);
        public void Attach(TEntity entity) => Context.AttachTo(EntitySetName, entity);
        public void DeleteObject(TEntity entity) => Context.DeleteObject(entity);
    }
}

namespace System.Data.Objects.DataClasses
{
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class EdmEntityTypeAttribute : Attribute
    {
        public string NamespaceName { get; set; }
        public string Name { get; set; }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public sealed class EdmScalarPropertyAttribute : Attribute
    {
        public bool EntityKeyProperty { get; set; }
        public bool IsNullable { get; set; }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public sealed class EdmRelationshipNavigationPropertyAttribute : Attribute
    {
        public EdmRelationshipNavigationPropertyAttribute(string relationshipNamespaceName, string relationshipName, string targetRoleName)
        {
            RelationshipNamespaceName = relationshipNamespaceName;
            RelationshipName = relationshipName;
            TargetRoleName = targetRoleName;
        }
        public string RelationshipNamespaceName { get; }
        public string RelationshipName { get; }
        public string TargetRoleName { get; }
    }

    public interface IEntityWithRelationships
    {
        RelationshipManager RelationshipManager { get; }
    }

    [DataContract(IsReference = true)]
    [Serializable]
    public abstract class EntityObject : INotifyPropertyChanging, INotifyPropertyChanged, IEntityWithRelationships
    {
        [NonSerialized] private ObjectContext context;
        private EntityState state = EntityState.Detached;
        private RelationshipManager relationships;

        public event PropertyChangedEventHandler PropertyChanged;
        public event PropertyChangingEventHandler PropertyChanging;

        public EntityState EntityState => context == null ? EntityState.Detached : state;
        internal ObjectContext Context => context;
        internal RelationshipManager RelationshipManager => relationships ??= new RelationshipManager(this);
        RelationshipManager IEntityWithRelationships.RelationshipManager => RelationshipManager;

        internal void Track(ObjectContext owner, EntityState entityState)
        {
            context = owner;
            state = entityState;
        }

        protected void ReportPropertyChanging(string property) => PropertyChanging?.Invoke(this, new PropertyChangingEventArgs(property));

        /// <summary>A change to a saved entity marks it modified.</summary>
        protected void ReportPropertyChanged(string property)
        {
            if (context != null && state == EntityState.Unchanged) state = EntityState.Modified;
            OnPropertyChanged(property);
        }

        protected virtual void OnPropertyChanged(string property) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(property));
    }

    /// <summary>Resolves navigation properties by the foreign key property named after the relationship.</summary>
    public sealed class RelationshipManager
    {
        private readonly EntityObject owner;
        private readonly Dictionary<string, object> ends = new Dictionary<string, object>();

        internal RelationshipManager(EntityObject owner) { this.owner = owner; }

        internal static string ShortName(string relationshipName) => relationshipName.Substring(relationshipName.LastIndexOf('.') + 1);

        public EntityReference<TTargetEntity> GetRelatedReference<TTargetEntity>(string relationshipName, string targetRoleName) where TTargetEntity : class
        {
            var name = ShortName(relationshipName);
            if (!ends.TryGetValue(name, out var end)) ends[name] = end = new EntityReference<TTargetEntity>(owner, name);
            return (EntityReference<TTargetEntity>)end;
        }

        public EntityCollection<TTargetEntity> GetRelatedCollection<TTargetEntity>(string relationshipName, string targetRoleName) where TTargetEntity : class
        {
            var name = ShortName(relationshipName);
            if (!ends.TryGetValue(name, out var end)) ends[name] = end = new EntityCollection<TTargetEntity>(owner, name);
            return (EntityCollection<TTargetEntity>)end;
        }

        public void InitializeRelatedReference<TTargetEntity>(string relationshipName, string targetRoleName, EntityReference<TTargetEntity> entityReference) where TTargetEntity : class
            => ends[ShortName(relationshipName)] = entityReference;

        public void InitializeRelatedCollection<TTargetEntity>(string relationshipName, string targetRoleName, EntityCollection<TTargetEntity> entityCollection) where TTargetEntity : class
            => ends[ShortName(relationshipName)] = entityCollection;

        internal object GetRelatedReferenceAssigned(string relationship) =>
            ends.TryGetValue(relationship, out var end) && end is EntityReference reference ? reference.AssignedEntity : null;

        internal void SyncForeignKeys()
        {
            foreach (var reference in ends.Values.OfType<EntityReference>()) reference.SyncForeignKey();
        }
    }

    public abstract class EntityReference
    {
        internal abstract object AssignedEntity { get; }
        internal abstract void SyncForeignKey();
    }

    [DataContract]
    [Serializable]
    public sealed class EntityReference<TEntity> : EntityReference where TEntity : class
    {
        private readonly EntityObject owner;
        private readonly PropertyInfo foreignKey;
        private TEntity assigned;

        internal EntityReference(EntityObject owner, string relationship)
        {
            this.owner = owner;
            foreignKey = owner.GetType().GetProperty(relationship);
        }

        internal override object AssignedEntity => assigned;

        /// <summary>The entity the foreign key names; an entity assigned before it had a key stands until the save gives it one.</summary>
        public TEntity Value
        {
            get
            {
                var key = (int?)foreignKey.GetValue(owner);
                if (assigned != null && (((EntityObject)(object)assigned).EntityState == EntityState.Added || EntityTypeInfo.KeyOf(assigned) == key)) return assigned;
                if (key == null || owner.Context == null) return owner.Context == null ? assigned : null;
                return (TEntity)(object)owner.Context.Find(typeof(TEntity), key.Value);
            }
            set
            {
                assigned = value;
                if (value == null) foreignKey.SetValue(owner, null);
                else if (((EntityObject)(object)value).EntityState != EntityState.Added) foreignKey.SetValue(owner, EntityTypeInfo.KeyOf(value));
            }
        }

        internal override void SyncForeignKey()
        {
            if (assigned != null && ((EntityObject)(object)assigned).EntityState == EntityState.Added) foreignKey.SetValue(owner, EntityTypeInfo.KeyOf(assigned));
        }
    }

    /// <summary>The entities whose foreign key names the owner, or that were assigned to it before the save.</summary>
    [DataContract]
    [Serializable]
    public sealed class EntityCollection<TEntity> : IEnumerable<TEntity> where TEntity : class
    {
        private readonly EntityObject owner;
        private readonly string relationship;

        internal EntityCollection(EntityObject owner, string relationship)
        {
            this.owner = owner;
            this.relationship = relationship;
        }

        public IEnumerator<TEntity> GetEnumerator()
        {
            if (owner.Context == null) return Enumerable.Empty<TEntity>().GetEnumerator();
            var foreignKey = typeof(TEntity).GetProperty(relationship);
            var key = EntityTypeInfo.KeyOf(owner);
            return owner.Context.Entities(typeof(TEntity), null)
                .Where(e => e.RelationshipManager.GetRelatedReferenceAssigned(relationship) == owner
                    || (owner.EntityState != EntityState.Added && (int?)foreignKey.GetValue(e) == key))
                .Cast<TEntity>().ToList().GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
