// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): composite fields. A composite's
// components are cells made on first use by name, like the fields of a window.
using System;
using System.Collections.Generic;

namespace Microsoft.Dexterity.Bridge
{
    /// <summary>The value of an anchored composite field: its components by name. Setting a component changes the
    /// composite field.</summary>
    public class Composite
    {
        private readonly Dictionary<string, FieldCell> components = new Dictionary<string, FieldCell>(StringComparer.Ordinal);
        private readonly string fullName;
        private readonly DictionaryRoot dictionary;
        private readonly Action changed;

        internal Composite(string fullName, DictionaryRoot dictionary, Action changed)
        {
            this.fullName = fullName;
            this.dictionary = dictionary;
            this.changed = changed;
        }

        public FieldHandle this[string componentName]
        {
            get
            {
                FieldCell cell;
                if (!components.TryGetValue(componentName, out cell))
                {
                    cell = new FieldCell("'" + componentName + "' of " + fullName, dictionary, changed);
                    components.Add(componentName, cell);
                }
                return new FieldHandle(cell);
            }
        }

        internal bool IsEmpty
        {
            get
            {
                foreach (FieldCell cell in components.Values)
                    if (!cell.IsEmpty)
                        return false;
                return true;
            }
        }

        internal void Clear()
        {
            foreach (FieldCell cell in components.Values)
                cell.Clear(this);
        }

        internal void Fill()
        {
            foreach (FieldCell cell in components.Values)
                cell.Fill(this);
        }
    }

    /// <summary>An anchored composite field; its <see cref="Field{T}.Value"/> is the <see cref="Composite"/>.</summary>
    public class CompositeField : FieldWithEvents<Composite>
    {
        internal CompositeField(FieldCell cell) : base(cell)
        {
        }

        public static explicit operator CompositeField(FieldHandle handle)
        {
            return new CompositeField(handle.Typed(typeof(Composite)));
        }
    }

    /// <summary>An array of composites.</summary>
    public class CompositeFieldArray<TComposite, TData> where TComposite : IValue<TData>
    {
        private readonly TComposite[] items;
        private readonly FieldCell arrayCell;

        /// <summary>An unanchored array of the given composites.</summary>
        public CompositeFieldArray(params TComposite[] items)
        {
            this.items = items ?? new TComposite[0];
        }

        /// <summary>An anchored composite array field.</summary>
        public CompositeFieldArray(ArrayField field, Func<CompositeField, TComposite> wrap)
        {
            arrayCell = field.cell;
            this.wrap = wrap;
        }

        private readonly Func<CompositeField, TComposite> wrap;

        public bool IsAnchored { get { return arrayCell != null; } }

        public string FullName { get { return arrayCell == null ? null : arrayCell.FullName; } }

        public DictionaryRoot Dictionary { get { return arrayCell == null ? null : arrayCell.Dictionary; } }

        public int Length { get { return arrayCell == null ? items.Length : arrayCell.Length; } }

        public TComposite this[int index]
        {
            get
            {
                if (arrayCell == null)
                    return items[index];
                return wrap(new CompositeField(arrayCell.Element(index)));
            }
        }
    }
}
