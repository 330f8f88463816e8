/*
 * Wraps a Dexterity composite named "ReturnVar" in two layers. The first forwards focus,
 * validation and the enter, leave, validate and change events to the underlying _CompositeField.
 * The second adds typed accessors for the composite's seven members: three strings, one Int16 and
 * three decimals. Each accessor either builds a detached FieldWithEvents from the locally held
 * struct or, when anchored, fetches the live field by name. Implicit conversions move between the
 * wrappers and ReturnVarCompositeData, and ArrayToArgument turns an array of wrappers into one
 * Argument.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
    /// <summary>
    /// Focus, validation and every event here act on _CompositeField only, so a handler added
    /// through the wrapper is attached to the underlying field rather than stored on this object.
    /// </summary>
    [OriginalName("ReturnVar")]
    public class ReturnVarCompositeWithEvents : ReturnVarComposite
    {

        /// <summary>
        /// Both the data struct and its ValueSynchronizer go unchanged to the base constructor.
        /// </summary>
        public ReturnVarCompositeWithEvents(ReturnVarCompositeData compositeStruct, ValueSynchronizer<ReturnVarCompositeData> s)
            : base(compositeStruct, s)
        {
        }

        /// <summary>
        /// A null wrapper throws ArgumentNullException here instead of failing later on the Value
        /// access.
        /// </summary>
        public static implicit operator ReturnVarCompositeData(ReturnVarCompositeWithEvents composite)
        {
            if (composite == null)
            {
                throw new ArgumentNullException("composite");
            }
            return composite.Value;
        }

        /// <summary>
        /// Each conversion creates a new wrapper through the one-argument constructor, so no
        /// synchronizer is attached to it.
        /// </summary>
        public static implicit operator ReturnVarCompositeWithEvents(ReturnVarCompositeData composite)
        {
            return new ReturnVarCompositeWithEvents(composite);
        }

        public void Focus()
        {
            _CompositeField.Focus();
        }
        public void RunValidate()
        {
            _CompositeField.RunValidate();
        }
        /// <summary>
        /// The flag is passed through as given, and the result of validation is decided by the
        /// underlying field.
        /// </summary>
        public void ForceValidate(bool force)
        {
            _CompositeField.ForceValidate(force);
        }
        /// <summary>
        /// The before-original events give handlers CancelEventArgs, whose Cancel flag they can
        /// set. The after-original events carry plain EventArgs. To remove a handler, pass the same
        /// delegate instance that was added.
        /// </summary>
        public event CancelEventHandler EnterBeforeOriginal
        {
            add
            {
                _CompositeField.EnterBeforeOriginal += value;
            }
            remove
            {
                _CompositeField.EnterBeforeOriginal -= value;
            }
        }
        public event EventHandler EnterAfterOriginal
        {
            add
            {
                _CompositeField.EnterAfterOriginal += value;
            }
            remove
            {
                _CompositeField.EnterAfterOriginal -= value;
            }
        }
        public event CancelEventHandler LeaveBeforeOriginal
        {
            add
            {
                _CompositeField.LeaveBeforeOriginal += value;
            }
            remove
            {
                _CompositeField.LeaveBeforeOriginal -= value;
            }
        }
        public event EventHandler LeaveAfterOriginal
        {
            add
            {
                _CompositeField.LeaveAfterOriginal += value;
            }
            remove
            {
                _CompositeField.LeaveAfterOriginal -= value;
            }
        }
        public event CancelEventHandler ValidateBeforeOriginal
        {
            add
            {
                _CompositeField.ValidateBeforeOriginal += value;
            }
            remove
            {
                _CompositeField.ValidateBeforeOriginal -= value;
            }
        }
        public event EventHandler ValidateAfterOriginal
        {
            add
            {
                _CompositeField.ValidateAfterOriginal += value;
            }
            remove
            {
                _CompositeField.ValidateAfterOriginal -= value;
            }
        }
        public event EventHandler Change
        {
            add
            {
                _CompositeField.Change += value;
            }
            remove
            {
                _CompositeField.Change -= value;
            }
        }

        /// <summary>
        /// An anchored array is passed by reference: only its FullName (as Handle) and its
        /// dictionary's ProductId are set, and no element is read. Otherwise each element is
        /// converted in index order, giving an Argument whose Value is an Argument[] of the same
        /// length. An empty array gives a zero-length Argument[].
        /// </summary>
        public static Argument ArrayToArgument(CompositeFieldArray<ReturnVarCompositeWithEvents, ReturnVarCompositeData> array)
        {
            Argument arg = new Argument();
            if (array.IsAnchored)
            {
                arg.Handle = array.FullName;
                arg.ProductId = array.Dictionary.ProductId;
            }
            else
            {
                Argument[] elements = new Argument[array.Length];
                for (int i = 0; i < array.Length; i++)
                {
                    elements[i] = new Argument();
                    // Only the Value of each element's own Argument is copied; nothing else that
                    // ToArgument sets on it is carried over.
                    elements[i].Value = array[i].ToArgument().Value;
                }
                arg.Value = elements;
            }
            return arg;
        }

        /// <summary>
        /// Wraps an existing CompositeField directly instead of a data struct.
        /// </summary>
        public ReturnVarCompositeWithEvents(CompositeField compositeField)
            : base(compositeField)
        {
        }

        public ReturnVarCompositeWithEvents(ReturnVarCompositeData compositeStruct)
            : base(compositeStruct)
        {
        }
        
    }

    /// <summary>
    /// Adds typed member accessors on top of the forwarded events. The conversions and
    /// ArrayToArgument are repeated because the inherited ones are typed to
    /// ReturnVarCompositeWithEvents and its arrays.
    /// </summary>
    [OriginalName("ReturnVar")]
    public class ReturnVarCompositeWithFullEvents : ReturnVarCompositeWithEvents
    {

        public ReturnVarCompositeWithFullEvents(ReturnVarCompositeData compositeStruct, ValueSynchronizer<ReturnVarCompositeData> s)
            : base(compositeStruct, s)
        {
        }

        /// <summary>
        /// Same null rule as the parent conversion: a null wrapper throws instead of yielding data.
        /// </summary>
        public static implicit operator ReturnVarCompositeData(ReturnVarCompositeWithFullEvents composite)
        {
            if (composite == null)
            {
                throw new ArgumentNullException("composite");
            }
            return composite.Value;
        }

        public static implicit operator ReturnVarCompositeWithFullEvents(ReturnVarCompositeData composite)
        {
            return new ReturnVarCompositeWithFullEvents(composite);
        }

        /// <summary>
        /// Static methods are not overridden, so the element type of the array at the call site
        /// decides which ArrayToArgument runs. The logic is otherwise identical to the parent's.
        /// </summary>
        public static Argument ArrayToArgument(CompositeFieldArray<ReturnVarCompositeWithFullEvents, ReturnVarCompositeData> array)
        {
            Argument arg = new Argument();
            if (array.IsAnchored)
            {
                arg.Handle = array.FullName;
                arg.ProductId = array.Dictionary.ProductId;
            }
            else
            {
                Argument[] elements = new Argument[array.Length];
                for (int i = 0; i < array.Length; i++)
                {
                    elements[i] = new Argument();
                    elements[i].Value = array[i].ToArgument().Value;
                }
                arg.Value = elements;
            }
            return arg;
        }

        public ReturnVarCompositeWithFullEvents(CompositeField compositeField)
            : base(compositeField)
        {
        }

        public ReturnVarCompositeWithFullEvents(ReturnVarCompositeData compositeStruct)
            : base(compositeStruct)
        {
        }
        
        /// <summary>
        /// When not anchored, each get returns a new FieldWithEvents holding the current String1
        /// value from _CompositeStruct, with a synchronizer bound to synchronize_String1, so two
        /// reads give two separate objects. When anchored, the member is looked up by its name in
        /// _CompositeField.Value, and the cast throws if that entry is not a
        /// FieldWithEvents&lt;string&gt;.
        /// </summary>
        public FieldWithEvents<string> String1
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<string>(_CompositeStruct.String1, new ValueSynchronizer<string>(synchronize_String1));
                else
                    return (FieldWithEvents<string>)_CompositeField.Value["String1"];
            }
        }
        
        public FieldWithEvents<string> String2
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<string>(_CompositeStruct.String2, new ValueSynchronizer<string>(synchronize_String2));
                else
                    return (FieldWithEvents<string>)_CompositeField.Value["String2"];
            }
        }
        
        public FieldWithEvents<string> String3
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<string>(_CompositeStruct.String3, new ValueSynchronizer<string>(synchronize_String3));
                else
                    return (FieldWithEvents<string>)_CompositeField.Value["String3"];
            }
        }
        
        /// <summary>
        /// Follows the same pattern with Int16. The anchored lookup key must match the member name
        /// exactly.
        /// </summary>
        public FieldWithEvents<Int16> IntegerValue
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<Int16>(_CompositeStruct.IntegerValue, new ValueSynchronizer<Int16>(synchronize_IntegerValue));
                else
                    return (FieldWithEvents<Int16>)_CompositeField.Value["IntegerValue"];
            }
        }
        
        /// <summary>
        /// The three Dollar members use decimal. As with the others, a detached read reflects the
        /// struct as it is at the moment of the call.
        /// </summary>
        public FieldWithEvents<decimal> Dollar1
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<decimal>(_CompositeStruct.Dollar1, new ValueSynchronizer<decimal>(synchronize_Dollar1));
                else
                    return (FieldWithEvents<decimal>)_CompositeField.Value["Dollar1"];
            }
        }
        
        public FieldWithEvents<decimal> Dollar2
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<decimal>(_CompositeStruct.Dollar2, new ValueSynchronizer<decimal>(synchronize_Dollar2));
                else
                    return (FieldWithEvents<decimal>)_CompositeField.Value["Dollar2"];
            }
        }
        
        public FieldWithEvents<decimal> Dollar3
        {
            get
            {
                if (!IsAnchored)
                    return new FieldWithEvents<decimal>(_CompositeStruct.Dollar3, new ValueSynchronizer<decimal>(synchronize_Dollar3));
                else
                    return (FieldWithEvents<decimal>)_CompositeField.Value["Dollar3"];
            }
        }
    }
	
}
