// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): the field classes. A field is either
// anchored (a view of a named cell of a window, table buffer, composite or array, reached through a FieldHandle) or
// unanchored (a value of its own, as the proxies make for script arguments).
using System;
using System.ComponentModel;

namespace Microsoft.Dexterity.Bridge
{
    /// <summary>Base of every field.</summary>
    public abstract class Field
    {
        internal readonly FieldCell cell;

        internal Field(FieldCell cell)
        {
            this.cell = cell;
        }

        public bool IsAnchored { get { return cell.IsAnchored; } }

        public string FullName { get { return cell.FullName; } }

        public DictionaryRoot Dictionary { get { return cell.Dictionary; } }

        public bool IsEmpty { get { return cell.IsEmpty; } }

        public bool IsFilled { get { return !cell.IsEmpty; } }

        public void Enable() { cell.Enabled = true; }

        public void Disable() { cell.Enabled = false; }

        public void Show() { cell.Visible = true; }

        public void Hide() { cell.Visible = false; }

        public void Lock() { cell.Locked = true; }

        public void Unlock() { cell.Locked = false; }

        public void Clear() { cell.Clear(this); }

        public void Fill() { cell.Fill(this); }

        /// <summary>Moves the focus to the field: runs its enter script.</summary>
        public void Focus() { cell.Run(cell.EnterBeforeOriginal, cell.EnterAfterOriginal, this); }

        /// <summary>Runs the field's validate script.</summary>
        public void RunValidate() { cell.Run(cell.ValidateBeforeOriginal, cell.ValidateAfterOriginal, this); }

        public void ForceValidate(bool force) { cell.ForceValidate = force; }
    }

    /// <summary>What a Fields or Composite collection hands out for a name: each field class converts from it explicitly,
    /// every conversion giving a view of the same cell.</summary>
    public sealed class FieldHandle : Field
    {
        internal FieldHandle(FieldCell cell) : base(cell)
        {
        }

        internal FieldCell Typed(Type valueType)
        {
            if (cell.ValueType == null)
                cell.ValueType = valueType;
            return cell;
        }
    }

    public class FieldReadOnly<T> : Field
    {
        public FieldReadOnly(T value) : base(FieldCell.Unanchored(value, typeof(T)))
        {
        }

        internal FieldReadOnly(FieldCell cell) : base(cell)
        {
        }

        public T Value { get { return cell.Get<T>(); } }

        public static implicit operator FieldReadOnly<T>(T value)
        {
            return new FieldReadOnly<T>(value);
        }

        public static explicit operator FieldReadOnly<T>(FieldHandle handle)
        {
            return new FieldReadOnly<T>(handle.Typed(typeof(T)));
        }
    }

    public class Field<T> : FieldReadOnly<T>
    {
        public Field(T value) : base(value)
        {
        }

        internal Field(FieldCell cell) : base(cell)
        {
        }

        public new T Value
        {
            get { return cell.Get<T>(); }
            set { SetValue(value); }
        }

        internal virtual void SetValue(T value)
        {
            cell.Set(value, this);
        }

        /// <summary>An unanchored value; read-write, so that the proxies' casts of it succeed.</summary>
        public static implicit operator Field<T>(T value)
        {
            return new FieldReadWrite<T>(value, null);
        }

        /// <summary>An omitted (null) field gives T's default, as an omitted optional parameter does.</summary>
        public static implicit operator T(Field<T> field)
        {
            return field == null ? default(T) : field.Value;
        }

        public static explicit operator Field<T>(FieldHandle handle)
        {
            return new FieldReadWrite<T>(handle.Typed(typeof(T)));
        }
    }

    public class FieldReadWrite<T> : Field<T>
    {
        private readonly ValueSynchronizer<T> synchronizer;

        public FieldReadWrite(T value, ValueSynchronizer<T> synchronizer) : base(value)
        {
            this.synchronizer = synchronizer;
        }

        internal FieldReadWrite(FieldCell cell) : base(cell)
        {
        }

        internal override void SetValue(T value)
        {
            base.SetValue(value);
            if (synchronizer != null)
                synchronizer.Synchronize(value);
        }

        public static explicit operator FieldReadWrite<T>(FieldHandle handle)
        {
            return new FieldReadWrite<T>(handle.Typed(typeof(T)));
        }
    }

    public class FieldWithEvents<T> : FieldReadWrite<T>
    {
        public FieldWithEvents(T value, ValueSynchronizer<T> synchronizer) : base(value, synchronizer)
        {
        }

        internal FieldWithEvents(FieldCell cell) : base(cell)
        {
        }

        public static explicit operator FieldWithEvents<T>(FieldHandle handle)
        {
            return new FieldWithEvents<T>(handle.Typed(typeof(T)));
        }

        public event EventHandler Change
        {
            add { cell.Change += value; }
            remove { cell.Change -= value; }
        }

        public event CancelEventHandler EnterBeforeOriginal
        {
            add { cell.EnterBeforeOriginal += value; }
            remove { cell.EnterBeforeOriginal -= value; }
        }

        public event EventHandler EnterAfterOriginal
        {
            add { cell.EnterAfterOriginal += value; }
            remove { cell.EnterAfterOriginal -= value; }
        }

        public event CancelEventHandler LeaveBeforeOriginal
        {
            add { cell.LeaveBeforeOriginal += value; }
            remove { cell.LeaveBeforeOriginal -= value; }
        }

        public event EventHandler LeaveAfterOriginal
        {
            add { cell.LeaveAfterOriginal += value; }
            remove { cell.LeaveAfterOriginal -= value; }
        }

        public event CancelEventHandler ValidateBeforeOriginal
        {
            add { cell.ValidateBeforeOriginal += value; }
            remove { cell.ValidateBeforeOriginal -= value; }
        }

        public event EventHandler ValidateAfterOriginal
        {
            add { cell.ValidateAfterOriginal += value; }
            remove { cell.ValidateAfterOriginal -= value; }
        }
    }

    /// <summary>A list field; its value is the selected item.</summary>
    public class SingleSelectList<T> : FieldWithEvents<T>
    {
        internal SingleSelectList(FieldCell cell) : base(cell)
        {
        }

        public static explicit operator SingleSelectList<T>(FieldHandle handle)
        {
            return new SingleSelectList<T>(handle.Typed(typeof(T)));
        }
    }

    public class PushButton : Field
    {
        internal PushButton(FieldCell cell) : base(cell)
        {
        }

        public static explicit operator PushButton(FieldHandle handle)
        {
            return new PushButton(handle.Typed(null));
        }
    }

    /// <summary>An array field of a table or window; its elements are cells of their own.</summary>
    public class ArrayField : Field
    {
        internal ArrayField(FieldCell cell) : base(cell)
        {
        }

        public static explicit operator ArrayField(FieldHandle handle)
        {
            return new ArrayField(handle.Typed(null));
        }
    }

    public class FieldArrayReadOnly<T>
    {
        internal readonly FieldCell arrayCell;

        /// <summary>An unanchored array holding the given values.</summary>
        public FieldArrayReadOnly(params T[] values)
        {
            arrayCell = FieldCell.Unanchored(null, typeof(T));
            for (int i = 0; i < (values == null ? 0 : values.Length); i++)
                arrayCell.Element(i).Set(values[i], this);
        }

        internal FieldArrayReadOnly(FieldCell arrayCell)
        {
            this.arrayCell = arrayCell;
        }

        public bool IsAnchored { get { return arrayCell.IsAnchored; } }

        public int Length { get { return arrayCell.Length; } }

        public T this[int index] { get { return arrayCell.Element(index).Get<T>(); } }
    }

    public class FieldArrayReadWrite<T> : FieldArrayReadOnly<T>
    {
        public FieldArrayReadWrite(ArrayField field) : base(field.cell)
        {
        }

        public new T this[int index]
        {
            get { return arrayCell.Element(index).Get<T>(); }
            set { arrayCell.Element(index).Set(value, this); }
        }
    }
}
