// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): a product's dictionary and its
// resources, held in memory. It holds no definitions: forms, windows, fields, tables and scripts are made on first
// use by name.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Microsoft.Dexterity.Bridge
{
    /// <summary>The dictionary of one product, as the runtime loaded it. The runtime loads a product's dictionary once:
    /// every DictionaryRoot of one product id reaches the same forms, tables and scripts.</summary>
    public class DictionaryRoot
    {
        private static readonly Dictionary<short, DictionaryRoot> loaded = new Dictionary<short, DictionaryRoot>();

        private readonly BaseNamedCollection<DictionaryForm> forms;
        private readonly BaseNamedCollection<Table> tables;
        private readonly BaseNamedCollection<Script> procedures;
        private readonly BaseNamedCollection<Script> functions;

        public DictionaryRoot(short productId, bool isMainDictionary)
        {
            ProductId = productId;
            lock (loaded)
            {
                DictionaryRoot first;
                if (loaded.TryGetValue(productId, out first))
                {
                    forms = first.forms;
                    tables = first.tables;
                    procedures = first.procedures;
                    functions = first.functions;
                    return;
                }
                forms = new BaseNamedCollection<DictionaryForm>(name => new DictionaryForm(this, name));
                tables = new BaseNamedCollection<Table>(name => new Table(this, name, null));
                procedures = new BaseNamedCollection<Script>(name => new Script(false));
                functions = new BaseNamedCollection<Script>(name => new Script(true));
                loaded.Add(productId, this);
            }
        }

        public short ProductId { get; private set; }

        public BaseNamedCollection<DictionaryForm> Forms { get { return forms; } }

        public BaseNamedCollection<Table> Tables { get { return tables; } }

        public BaseNamedCollection<Script> Procedures { get { return procedures; } }

        public BaseNamedCollection<Script> Functions { get { return functions; } }

        /// <summary>Checks that the application assembly was built against this version of the runtime API.</summary>
        public void ValidateVersion(Assembly applicationAssembly)
        {
            if (applicationAssembly == null)
                throw new ArgumentNullException("applicationAssembly");
            AssemblyName runtime = typeof(DictionaryRoot).Assembly.GetName();
            foreach (AssemblyName reference in applicationAssembly.GetReferencedAssemblies())
            {
                if (reference.Name != runtime.Name)
                    continue;
                if (reference.Version.Major != runtime.Version.Major || reference.Version.Minor != runtime.Version.Minor)
                    throw new InvalidOperationException(string.Format("The assembly {0} was built against {1} {2}; the runtime is {3}.",
                        applicationAssembly.GetName().Name, reference.Name, reference.Version, runtime.Version));
                return;
            }
            throw new InvalidOperationException(string.Format("The assembly {0} does not reference {1}.", applicationAssembly.GetName().Name, runtime.Name));
        }
    }

    /// <summary>Resources of one kind by name; a resource is made on first use.</summary>
    public class BaseNamedCollection<T> where T : class
    {
        private readonly Dictionary<string, T> items = new Dictionary<string, T>(StringComparer.Ordinal);
        private readonly Func<string, T> create;

        internal BaseNamedCollection(Func<string, T> create)
        {
            this.create = create;
        }

        public T this[string name]
        {
            get
            {
                if (name == null)
                    throw new ArgumentNullException("name");
                T item;
                if (!items.TryGetValue(name, out item))
                {
                    item = create(name);
                    items.Add(name, item);
                }
                return item;
            }
        }

        /// <summary>Removes a resource; the next use of its name makes a new one.</summary>
        public void Remove(T item)
        {
            foreach (KeyValuePair<string, T> pair in items)
            {
                if (ReferenceEquals(pair.Value, item))
                {
                    items.Remove(pair.Key);
                    return;
                }
            }
        }
    }

    /// <summary>The fields of a window or table buffer by name; each name is one cell.</summary>
    public class FieldCollection
    {
        private readonly Dictionary<string, FieldCell> cells = new Dictionary<string, FieldCell>(StringComparer.Ordinal);
        private readonly DictionaryRoot dictionary;
        private readonly string ownerName;
        private readonly Action changed;

        internal FieldCollection(DictionaryRoot dictionary, string ownerName, Action changed)
        {
            this.dictionary = dictionary;
            this.ownerName = ownerName;
            this.changed = changed;
        }

        public FieldHandle this[string name]
        {
            get
            {
                if (name == null)
                    throw new ArgumentNullException("name");
                FieldCell cell;
                if (!cells.TryGetValue(name, out cell))
                {
                    cell = new FieldCell("'" + name + "' of " + ownerName, dictionary, changed);
                    cells.Add(name, cell);
                }
                return new FieldHandle(cell);
            }
        }
    }

    public class DictionaryForm
    {
        private readonly BaseNamedCollection<Window> windows;
        private readonly BaseNamedCollection<Table> tables;
        private readonly BaseNamedCollection<Script> procedures;
        private readonly BaseNamedCollection<Script> functions;
        private readonly BaseNamedCollection<Command> commands;

        internal DictionaryForm(DictionaryRoot dictionary, string name)
        {
            string owner = "form '" + name + "'";
            windows = new BaseNamedCollection<Window>(w => new Window(dictionary, "window '" + w + "' of " + owner));
            tables = new BaseNamedCollection<Table>(t => new Table(dictionary, t, owner));
            procedures = new BaseNamedCollection<Script>(p => new Script(false));
            functions = new BaseNamedCollection<Script>(f => new Script(true));
            commands = new BaseNamedCollection<Command>(c => new Command(c, owner));
        }

        public BaseNamedCollection<Window> Windows { get { return windows; } }

        public BaseNamedCollection<Table> Tables { get { return tables; } }

        public BaseNamedCollection<Script> Procedures { get { return procedures; } }

        public BaseNamedCollection<Script> Functions { get { return functions; } }

        public BaseNamedCollection<Command> Commands { get { return commands; } }
    }

    public class Window
    {
        private readonly FieldCollection fields;
        private readonly BaseNamedCollection<ScrollingWindow> scrollingWindows;

        internal Window(DictionaryRoot dictionary, string fullName)
        {
            fields = new FieldCollection(dictionary, fullName, OnFieldChanged);
            scrollingWindows = new BaseNamedCollection<ScrollingWindow>(s => new ScrollingWindow(dictionary, "scrolling window '" + s + "' of " + fullName));
        }

        public FieldCollection Fields { get { return fields; } }

        public BaseNamedCollection<ScrollingWindow> ScrollingWindows { get { return scrollingWindows; } }

        internal virtual void OnFieldChanged()
        {
        }
    }

    /// <summary>A scrolling window; changing a field of its line marks it changed.</summary>
    public class ScrollingWindow : Window
    {
        internal ScrollingWindow(DictionaryRoot dictionary, string fullName) : base(dictionary, fullName)
        {
        }

        public bool IsChanged { get; set; }

        internal override void OnFieldChanged()
        {
            IsChanged = true;
        }

        public event CancelEventHandler LineChangeBeforeOriginal, LineDeleteBeforeOriginal, LineFillBeforeOriginal,
            LineInsertBeforeOriginal, LineLeaveBeforeOriginal, LineEnterBeforeOriginal;

        public event EventHandler LineChangeAfterOriginal, LineDeleteAfterOriginal, LineFillAfterOriginal,
            LineInsertAfterOriginal, LineLeaveAfterOriginal, LineEnterAfterOriginal;

        /// <summary>Runs a line script as the host does: the before-handlers (any may cancel), the original (none
        /// here), the after-handlers. Returns false when a handler cancelled.</summary>
        public bool RunLineScript(TriggerType trigger)
        {
            CancelEventHandler before;
            EventHandler after;
            switch (trigger)
            {
                case TriggerType.LineChange: before = LineChangeBeforeOriginal; after = LineChangeAfterOriginal; break;
                case TriggerType.LineDelete: before = LineDeleteBeforeOriginal; after = LineDeleteAfterOriginal; break;
                case TriggerType.LineFill: before = LineFillBeforeOriginal; after = LineFillAfterOriginal; break;
                case TriggerType.LineInsert: before = LineInsertBeforeOriginal; after = LineInsertAfterOriginal; break;
                case TriggerType.LineLeave: before = LineLeaveBeforeOriginal; after = LineLeaveAfterOriginal; break;
                case TriggerType.LineEnter: before = LineEnterBeforeOriginal; after = LineEnterAfterOriginal; break;
                default: throw new ArgumentOutOfRangeException("trigger");
            }
            if (before != null)
            {
                CancelEventArgs e = new CancelEventArgs();
                before(this, e);
                if (e.Cancel)
                    return false;
            }
            // In Dynamics GP the window's own line script runs at this point, between the
            // before-handlers and the after-handlers; in this stub nothing runs here, so the
            // after-handlers follow the before-handlers directly.
            if (after != null)
                after(this, EventArgs.Empty);
            return true;
        }
    }

    /// <summary>A command of a form's command list.</summary>
    public class Command
    {
        internal Command(string name, string owner)
        {
            FullName = "command '" + name + "' of " + owner;
        }

        public string FullName { get; private set; }
    }

    /// <summary>A table buffer: global (of the dictionary), of a form, private (Clone) or handed over by a script.</summary>
    public class Table
    {
        private readonly DictionaryRoot dictionary;
        private readonly string name;
        private readonly string owner;
        private readonly FieldCollection fields;

        internal Table(DictionaryRoot dictionary, string name, string owner)
            : this(dictionary, name, owner, new FieldCollection(dictionary, "table '" + name + "'" + (owner == null ? "" : " of " + owner), null))
        {
        }

        private Table(DictionaryRoot dictionary, string name, string owner, FieldCollection fields)
        {
            this.dictionary = dictionary;
            this.name = name;
            this.owner = owner;
            this.fields = fields;
        }

        public FieldCollection Fields { get { return fields; } }

        /// <summary>A new private buffer of the same table.</summary>
        public Table Clone()
        {
            return new Table(dictionary, name, "private buffer");
        }

        /// <summary>A table object over the buffer a script handed over.</summary>
        public Table Clone(TableReferenceValue reference)
        {
            if (reference == null)
                throw new ArgumentNullException("reference");
            if (reference.Table.name != name)
                throw new ArgumentException(string.Format("The reference is to table '{0}', not '{1}'.", reference.Table.name, name), "reference");
            return new Table(dictionary, name, reference.Table.owner, reference.Table.fields);
        }

        /// <summary>An argument referring to the proxy's buffer.</summary>
        public static Argument ToArgument(TableProxy table)
        {
            if (table == null)
                throw new ArgumentNullException("table");
            Table wrapped = table.WrappedTable;
            Argument argument = new Argument();
            argument.Value = new TableReferenceValue(wrapped);
            argument.ProductId = wrapped.dictionary.ProductId;
            return argument;
        }
    }

    /// <summary>A reference to a table buffer, as scripts pass it.</summary>
    public class TableReferenceValue
    {
        internal TableReferenceValue(Table table)
        {
            Table = table;
        }

        internal Table Table { get; private set; }
    }
}
