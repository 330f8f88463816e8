// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): the storage behind fields. Every field
// of a window, table buffer, composite or array is one cell, made on first use by name; all field objects handed out
// for that name are views of the one cell, so they share its value, state and event handlers.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace Microsoft.Dexterity.Bridge
{
    internal sealed class FieldCell
    {
        private readonly Action changed;
        private object value;
        private List<FieldCell> elements;

        internal FieldCell(string fullName, DictionaryRoot dictionary, Action changed)
        {
            FullName = fullName;
            Dictionary = dictionary;
            IsAnchored = true;
            Enabled = true;
            Visible = true;
            this.changed = changed;
        }

        private FieldCell(object value, Type valueType)
        {
            this.value = value;
            ValueType = valueType;
            Enabled = true;
            Visible = true;
        }

        internal static FieldCell Unanchored(object value, Type valueType)
        {
            return new FieldCell(value, valueType);
        }

        internal bool IsAnchored { get; private set; }
        internal string FullName { get; private set; }
        internal DictionaryRoot Dictionary { get; private set; }
        internal Type ValueType { get; set; }
        internal bool Enabled { get; set; }
        internal bool Visible { get; set; }
        internal bool Locked { get; set; }
        internal bool ForceValidate { get; set; }

        internal EventHandler Change;
        internal CancelEventHandler EnterBeforeOriginal, LeaveBeforeOriginal, ValidateBeforeOriginal;
        internal EventHandler EnterAfterOriginal, LeaveAfterOriginal, ValidateAfterOriginal;

        internal object Value
        {
            get { return value; }
        }

        internal T Get<T>()
        {
            ValueType = ValueType ?? typeof(T);
            if (value == null)
            {
                if (IsAnchored && typeof(T) == typeof(string))
                    return (T)(object)string.Empty;
                if (IsAnchored && typeof(T) == typeof(Composite))
                {
                    value = new Composite(FullName, Dictionary, ComponentChanged);
                    return (T)value;
                }
                return default(T);
            }
            if (value is T)
                return (T)value;
            return (T)Convert.ChangeType(value, typeof(T));
        }

        /// <summary>A component of this composite cell changed: the composite changed.</summary>
        private void ComponentChanged()
        {
            if (changed != null)
                changed();
            if (Change != null)
                Change(new CompositeField(this), EventArgs.Empty);
        }

        internal void Set(object newValue, object sender)
        {
            value = newValue;
            if (changed != null)
                changed();
            if (Change != null)
                Change(sender ?? this, EventArgs.Empty);
        }

        /// <summary>The element cells of an array field, grown on use.</summary>
        internal FieldCell Element(int index)
        {
            if (index < 0)
                throw new ArgumentOutOfRangeException("index");
            if (elements == null)
                elements = new List<FieldCell>();
            while (elements.Count <= index)
            {
                FieldCell element = IsAnchored
                    ? new FieldCell(FullName + "[" + (elements.Count + 1) + "]", Dictionary, changed)
                    : Unanchored(null, ValueType);
                elements.Add(element);
            }
            return elements[index];
        }

        internal int Length
        {
            get { return elements == null ? 0 : elements.Count; }
        }

        internal bool IsEmpty
        {
            get
            {
                Composite composite = value as Composite;
                if (composite != null)
                    return composite.IsEmpty;
                if (elements != null)
                    return elements.TrueForAll(e => e.IsEmpty);
                if (value == null)
                    return true;
                string text = value as string;
                if (text != null)
                    return text.Length == 0;
                return value.GetType().IsValueType && value.Equals(Activator.CreateInstance(value.GetType()));
            }
        }

        internal void Clear(object sender)
        {
            Composite composite = value as Composite;
            if (composite != null)
            {
                composite.Clear();
                return;
            }
            if (elements != null)
            {
                elements.ForEach(e => e.Clear(sender));
                return;
            }
            Set(null, sender);
        }

        /// <summary>Gives every empty cell the default value of its type.</summary>
        internal void Fill(object sender)
        {
            Composite composite = value as Composite;
            if (composite != null)
            {
                composite.Fill();
                return;
            }
            if (elements != null)
            {
                elements.ForEach(e => e.Fill(sender));
                return;
            }
            if (value == null && ValueType != null)
                Set(ValueType == typeof(string) ? string.Empty : ValueType.IsValueType ? Activator.CreateInstance(ValueType) : null, sender);
        }

        /// <summary>Runs a field script: the before-handlers (any may cancel), the original (none here), the after-handlers.</summary>
        internal bool Run(CancelEventHandler before, EventHandler after, object sender)
        {
            if (before != null)
            {
                CancelEventArgs e = new CancelEventArgs();
                before(sender, e);
                if (e.Cancel)
                    return false;
            }
            // In Dynamics GP the field's own Dexterity script runs at this point, before the
            // after-handlers; in this stub no script runs between the two groups of handlers.
            if (after != null)
                after(sender, EventArgs.Empty);
            return true;
        }
    }
}
