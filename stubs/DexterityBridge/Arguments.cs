// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): the values passed to and from
// Dexterity scripts.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Globalization;

namespace Microsoft.Dexterity.Bridge
{
    /// <summary>One argument of a script call. An argument made from an anchored field reads and writes that field.</summary>
    public class Argument
    {
        private object value;
        internal FieldCell cell;

        public object Value
        {
            get { return cell != null ? cell.Value : value; }
            set
            {
                if (cell != null)
                    cell.Set(value, this);
                else
                    this.value = value;
            }
        }

        /// <summary>The full name of the anchored object the argument refers to.</summary>
        public string Handle { get; set; }

        /// <summary>The product whose dictionary holds <see cref="Handle"/>.</summary>
        public short ProductId { get; set; }
    }

    /// <summary>An optional parameter the caller left out.</summary>
    public class MissingArgument : Argument
    {
    }

    /// <summary>The component values of a composite, by component name.</summary>
    public class ComponentValueCollection
    {
        private readonly Dictionary<string, object> values = new Dictionary<string, object>(StringComparer.Ordinal);

        public void Add(string componentName, object value)
        {
            values.Add(componentName, value);
        }

        public object this[string componentName]
        {
            get { return values[componentName]; }
            set { values[componentName] = value; }
        }

        internal ICollection<string> Names { get { return values.Keys; } }
    }

    /// <summary>Calls back whenever an unanchored value it was given to changes.</summary>
    public class ValueSynchronizer<T>
    {
        private readonly ValueSynchronizationCallback<T> callback;
        private readonly object synchKey;

        public ValueSynchronizer(ValueSynchronizationCallback<T> callback) : this(callback, null)
        {
        }

        public ValueSynchronizer(ValueSynchronizationCallback<T> callback, object synchKey)
        {
            this.callback = callback;
            this.synchKey = synchKey;
        }

        public void Synchronize(T value)
        {
            if (callback != null)
                callback(value, synchKey);
        }
    }

    /// <summary>A wrapper of a value that can be passed to a script.</summary>
    public interface IValue<T>
    {
        T Value { get; }

        Argument ToArgument();
    }

    /// <summary>The elements of an array argument.</summary>
    public class SanScriptArray<T>
    {
        private readonly List<T> items = new List<T>();

        public SanScriptArray(Argument[] elements)
        {
            foreach (Argument element in elements ?? new Argument[0])
                items.Add(element.Value == null ? default(T) : (T)Convert.ChangeType(element.Value, typeof(T), CultureInfo.InvariantCulture));
        }

        public ReadOnlyCollection<T> AsReadOnly()
        {
            return items.AsReadOnly();
        }
    }

    /// <summary>Formats the runtime's messages.</summary>
    public static class Localizer
    {
        public static string GetFormattedString(string format, params object[] args)
        {
            return string.Format(CultureInfo.CurrentCulture, format, args);
        }
    }
}
