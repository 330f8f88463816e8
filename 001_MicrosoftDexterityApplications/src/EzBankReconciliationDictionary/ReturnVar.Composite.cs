namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Diagnostics.CodeAnalysis;
    using System.Resources;
    using Microsoft.Dexterity.Bridge;

    /// <summary>
    /// Represents a passive record structure for use as a business rule function parameter.
    /// It contains the contents of the composite and nothing else.
    /// </summary>
    [OriginalName("ReturnVar")]
    public struct ReturnVarCompositeData {
        /// <summary>
        /// Tests if two composite structures are equal.
        /// </summary>
        public static bool operator ==(ReturnVarCompositeData source, ReturnVarCompositeData target) {
            return source.Equals(target);
        }

        /// <summary>
        /// Tests if two composite structures are not equal.
        /// </summary>
        public static bool operator !=(ReturnVarCompositeData source, ReturnVarCompositeData target) {
            return !(source == target);
        }

        public System.String String1 { get; set; }
        public System.String String2 { get; set; }
        public System.String String3 { get; set; }
        public System.Int16 IntegerValue { get; set; }
        public System.Decimal Dollar1 { get; set; }
        public System.Decimal Dollar2 { get; set; }
        public System.Decimal Dollar3 { get; set; }

        /// <summary>
        /// Computes the hash code for this composite.
        /// </summary>
        public override int GetHashCode() {
            int result = 0;
            result ^= String1.GetHashCode();
            result ^= String2.GetHashCode();
            result ^= String3.GetHashCode();
            result ^= IntegerValue.GetHashCode();
            result ^= Dollar1.GetHashCode();
            result ^= Dollar2.GetHashCode();
            result ^= Dollar3.GetHashCode();
            return result;
        }

        /// <summary>
        /// Compares this composite to another object.
        /// </summary>
        public override bool Equals(object obj) {
            if (!(obj is ReturnVarCompositeData)) {
                return false;
            }
            ReturnVarCompositeData other = (ReturnVarCompositeData)obj;
            if (this.String1 != other.String1) {
                return false;
            }
            if (this.String2 != other.String2) {
                return false;
            }
            if (this.String3 != other.String3) {
                return false;
            }
            if (this.IntegerValue != other.IntegerValue) {
                return false;
            }
            if (this.Dollar1 != other.Dollar1) {
                return false;
            }
            if (this.Dollar2 != other.Dollar2) {
                return false;
            }
            if (this.Dollar3 != other.Dollar3) {
                return false;
            }
            return true;
        }
    }

    /// <summary>
    /// Represents a read-only composite structure for Dexterity business rules.
    ///
    /// The read-only variant contains read-only fields and is suitable for the input parameters of functions.
    /// 
    /// Use the ToArgument method to pass a composite as a sub-parameter of a function wrapper.
    /// </summary> 
    [OriginalName("ReturnVar")]
	public class ReturnVarCompositeReadOnly : IValue<ReturnVarCompositeData>
    {
        internal CompositeField _CompositeField;
        internal ReturnVarCompositeData _CompositeStruct;
        
        /// <summary>
        /// Implicitly converts the given Dexterity composite to a data value structure.
        /// </summary>
        public static implicit operator ReturnVarCompositeData(ReturnVarCompositeReadOnly composite) {
            if (composite == null) {
                throw new ArgumentNullException("composite");
            }
            return composite.Value;
        }

        /// <summary>
        /// Implicitly converts the given data value structure to a Dexterity composite.
        /// </summary>
        public static implicit operator ReturnVarCompositeReadOnly(ReturnVarCompositeData composite) {
            return new ReturnVarCompositeReadOnly(composite);
        }

        /// <summary>
        /// Converts an array of Dexterity composites to an argument for use when calling a business rule function.
        /// </summary>
        public static Argument ArrayToArgument(CompositeFieldArray<ReturnVarCompositeReadOnly, ReturnVarCompositeData> array) {
            Argument result = new Argument();
            if (array.IsAnchored) {
                result.Handle = array.FullName;
                result.ProductId = array.Dictionary.ProductId;
            }
            else {
			    Argument[] items = new Argument[array.Length];
			    for (int i = 0; i < array.Length; ++i) {
				    items[i] = new Argument();
				    items[i].Value = array[i].ToArgument().Value;
			    }
			    result.Value = items;
            }
            return result;
        }


        /// <summary>
        /// Initializes a new instance of the ReturnVarCompositeReadOnly class, passing a field to which the composite is anchored to the dictionary.
        /// </summary>
        public ReturnVarCompositeReadOnly(CompositeField compositeField) {
            if (compositeField == null) {
                throw new System.ArgumentNullException("compositeField");
            }
            _CompositeField = compositeField;
        }

        /// <summary>
        /// Initializes a new instance of the ReturnVarCompositeReadOnly class using the given data structure.
        /// </summary>
        public ReturnVarCompositeReadOnly(ReturnVarCompositeData compositeStruct) {
            _CompositeStruct = compositeStruct;
        }

        /// <summary>
        /// Initializes a new instance of the ReturnVarCompositeReadOnly class based on values from a composite field format in a Component tree node.
        /// </summary>
        public ReturnVarCompositeReadOnly(ComponentValueCollection components) {

            _CompositeStruct.String1 = (System.String)components["String1"];
            _CompositeStruct.String2 = (System.String)components["String2"];
            _CompositeStruct.String3 = (System.String)components["String3"];
            _CompositeStruct.IntegerValue = (System.Int16)components["IntegerValue"];
            _CompositeStruct.Dollar1 = (System.Decimal)components["Dollar1"];
            _CompositeStruct.Dollar2 = (System.Decimal)components["Dollar2"];
            _CompositeStruct.Dollar3 = (System.Decimal)components["Dollar3"];
        }

        /// <summary>
        /// Gets a value indicating whether this is anchored to a field in the Dexterity application.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public bool IsAnchored {
            get {
                return (_CompositeField != null);
            }
        }

        /// <summary>
        /// Gets the composite data structure.
        /// </summary>
        public ReturnVarCompositeData Value {
            get {
                if (!IsAnchored) {
                    return _CompositeStruct;
                }
                ReturnVarCompositeData result = new ReturnVarCompositeData();
                result.String1 = String1.Value;
                result.String2 = String2.Value;
                result.String3 = String3.Value;
                result.IntegerValue = IntegerValue.Value;
                result.Dollar1 = Dollar1.Value;
                result.Dollar2 = Dollar2.Value;
                result.Dollar3 = Dollar3.Value;
                return result;
            }
        }

        /// <summary>
        /// Gets a value indicating whether all the fields in this composite are currently empty.
        /// </summary>
        public bool IsEmpty {
            get {
                return _CompositeField.IsEmpty;
            }
        }

        /// <summary>
        /// Gets a value indicating whether all the fields in this composite are currently filled.
        /// </summary>
        public bool IsFilled {
            get {
                return _CompositeField.IsFilled;
            }
        }

        public FieldReadOnly<System.String> String1 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.String>(_CompositeStruct.String1);
				}
				return (FieldReadOnly<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String1"]);
			}
        }

        public FieldReadOnly<System.String> String2 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.String>(_CompositeStruct.String2);
				}
				return (FieldReadOnly<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String2"]);
			}
        }

        public FieldReadOnly<System.String> String3 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.String>(_CompositeStruct.String3);
				}
				return (FieldReadOnly<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String3"]);
			}
        }

        public FieldReadOnly<System.Int16> IntegerValue {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.Int16>(_CompositeStruct.IntegerValue);
				}
				return (FieldReadOnly<System.Int16>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["IntegerValue"]);
			}
        }

        public FieldReadOnly<System.Decimal> Dollar1 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.Decimal>(_CompositeStruct.Dollar1);
				}
				return (FieldReadOnly<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar1"]);
			}
        }

        public FieldReadOnly<System.Decimal> Dollar2 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.Decimal>(_CompositeStruct.Dollar2);
				}
				return (FieldReadOnly<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar2"]);
			}
        }

        public FieldReadOnly<System.Decimal> Dollar3 {
			get {
				if (!IsAnchored) {
					return new FieldReadOnly<System.Decimal>(_CompositeStruct.Dollar3);
				}
				return (FieldReadOnly<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar3"]);
			}
        }
        /// <summary>
        /// Converts to the form used internally when calling a business rule function.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public virtual Argument ToArgument() {
            Argument result = new Argument();
            if (IsAnchored) {
                result.Handle = _CompositeField.FullName;
                result.ProductId = _CompositeField.Dictionary.ProductId;
            }
            else {
			    ComponentValueCollection items = new ComponentValueCollection();
			    items.Add("String1", _CompositeStruct.String1);
			    items.Add("String2", _CompositeStruct.String2);
			    items.Add("String3", _CompositeStruct.String3);
			    items.Add("IntegerValue", _CompositeStruct.IntegerValue);
			    items.Add("Dollar1", _CompositeStruct.Dollar1);
			    items.Add("Dollar2", _CompositeStruct.Dollar2);
			    items.Add("Dollar3", _CompositeStruct.Dollar3);
                result.Value = items;
            }
            return result;
        }
    }

    /// <summary>
    /// Represents a mutable composite structure for Dexterity business rules.
    /// 
    /// The mutable variant contains editable fields and is suitable for return from functions or used as reference parameters.
    /// 
    /// Use the ToArgument method to pass a composite as a sub-parameter of a function wrapper.
    /// </summary>
    [OriginalName("ReturnVar")]
	public class ReturnVarComposite : ReturnVarCompositeReadOnly
    {
        internal ValueSynchronizer<ReturnVarCompositeData> synchronizer;
        internal ComponentValueCollection _ComponentCollection;

        /// <summary>
        /// Initializes a new instance of the ReturnVarComposite class using the specified composite data and synchronizer.
        /// </summary>
        public ReturnVarComposite(ReturnVarCompositeData compositeStruct, ValueSynchronizer<ReturnVarCompositeData> s) : base(compositeStruct) {
            synchronizer = s;
        }

        /// <summary>
        /// Implicitly converts the given Dexterity composite to a data value structure.
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", Justification = "Generated code")]
        public static implicit operator ReturnVarCompositeData(ReturnVarComposite composite) {
            if (composite == null) {
                throw new ArgumentNullException("composite");
            }
            return composite.Value;
        }

        /// <summary>
        /// Implicitly converts the given data value structure to a Dexterity composite.
        /// </summary>
        public static implicit operator ReturnVarComposite(ReturnVarCompositeData composite) {
            return new ReturnVarComposite(composite);
        }

        /// <summary>
        /// Performs synchronization of a change to the composite as a whole.
        /// </summary>
        private void synchronize(ReturnVarCompositeData value) {
            if (synchronizer != null) {
                synchronizer.Synchronize(value);
            }
        }

        /// <summary>
        /// Converts an array of Dexterity composites to an argument for use when calling a business rule function.
        /// </summary>
        public static Argument ArrayToArgument(CompositeFieldArray<ReturnVarComposite, ReturnVarCompositeData> array) {
            Argument result = new Argument();
            if (array.IsAnchored) {
                result.Handle = array.FullName;
                result.ProductId = array.Dictionary.ProductId;
            }
            else {
			    Argument[] items = new Argument[array.Length];
			    for (int i = 0; i < array.Length; ++i) {
				    items[i] = new Argument();
				    items[i].Value = array[i].ToArgument().Value;
			    }
			    result.Value = items;
            }
            return result;
        }
        
        /// <summary>
        /// Enables all the fields on the composite.
        /// </summary>
        public void Enable() {
            _CompositeField.Enable();
        }

        /// <summary> 
        /// Disables all the fields on the composite. 
        /// </summary> 
        public void Disable() {
            _CompositeField.Disable();
        }

        /// <summary>
        /// Shows all the fields on the composite.
        /// </summary>
        public void Show() {
            _CompositeField.Show();
        }

        /// <summary>
        /// Hides all the fields on the composite.
        /// </summary>
        public void Hide() {
            _CompositeField.Hide();
        }

        /// <summary>
        /// Locks all the fields on the composite.
        /// </summary>
        public void Lock() {
            _CompositeField.Lock();
        }

        /// <summary>
        /// Unlocks all the fields on the composite.
        /// </summary>
        public void Unlock() {
            _CompositeField.Unlock();
        }

        /// <summary>
        /// Clears the contents of all the fields on the composite.
        /// </summary>
        public void Clear() {
            _CompositeField.Clear();
        }

        /// <summary>
        /// Fills the contents of the record such that none of its fields are clear.
        /// </summary>
        public void Fill() {
            _CompositeField.Fill();
        }

        internal void synchronize_String1(System.String value, object synchKey) {
            _CompositeStruct.String1 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["String1"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_String2(System.String value, object synchKey) {
            _CompositeStruct.String2 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["String2"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_String3(System.String value, object synchKey) {
            _CompositeStruct.String3 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["String3"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_IntegerValue(System.Int16 value, object synchKey) {
            _CompositeStruct.IntegerValue = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["IntegerValue"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_Dollar1(System.Decimal value, object synchKey) {
            _CompositeStruct.Dollar1 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["Dollar1"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_Dollar2(System.Decimal value, object synchKey) {
            _CompositeStruct.Dollar2 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["Dollar2"] = value;
            }
            synchronize(_CompositeStruct);
        }

        internal void synchronize_Dollar3(System.Decimal value, object synchKey) {
            _CompositeStruct.Dollar3 = value;
            if (_ComponentCollection != null) {
                _ComponentCollection["Dollar3"] = value;
            }
            synchronize(_CompositeStruct);
        }

        /// <summary>
        /// Initializes a new instance of the ReturnVarComposite class, passing the field to which this is anchored to the dictionary.
        /// </summary>
        public ReturnVarComposite(CompositeField compositeField)
            : base(compositeField) {
        }

        /// <summary>
        /// Initializes a new instance of the ReturnVarComposite class using the given data structure.
        /// </summary>
        public ReturnVarComposite(ReturnVarCompositeData compositeStruct)
            : base(compositeStruct) {
        }

        /// <summary>
        /// Initializes a new instance of the ReturnVarComposite class based on values from a composite field format in a Component tree node.
        /// </summary>
        public ReturnVarComposite(ComponentValueCollection components) : base(components) {
            _ComponentCollection = components;
        }
        
        /// <summary>
        /// Gets or sets the composite data structure.
        /// </summary>
        public new ReturnVarCompositeData Value {
            get {
                return base.Value;
            }
            set {
                String1.Value = value.String1;
                synchronize(value);
                String2.Value = value.String2;
                synchronize(value);
                String3.Value = value.String3;
                synchronize(value);
                IntegerValue.Value = value.IntegerValue;
                synchronize(value);
                Dollar1.Value = value.Dollar1;
                synchronize(value);
                Dollar2.Value = value.Dollar2;
                synchronize(value);
                Dollar3.Value = value.Dollar3;
                synchronize(value);
            }
        }

        public new FieldReadWrite<System.String> String1 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.String>(_CompositeStruct.String1, new ValueSynchronizer<System.String>(synchronize_String1, null));
				}
                return (FieldReadWrite<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String1"]);
			}
        }

        public new FieldReadWrite<System.String> String2 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.String>(_CompositeStruct.String2, new ValueSynchronizer<System.String>(synchronize_String2, null));
				}
                return (FieldReadWrite<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String2"]);
			}
        }

        public new FieldReadWrite<System.String> String3 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.String>(_CompositeStruct.String3, new ValueSynchronizer<System.String>(synchronize_String3, null));
				}
                return (FieldReadWrite<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["String3"]);
			}
        }

        public new FieldReadWrite<System.Int16> IntegerValue {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.Int16>(_CompositeStruct.IntegerValue, new ValueSynchronizer<System.Int16>(synchronize_IntegerValue, null));
				}
                return (FieldReadWrite<System.Int16>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["IntegerValue"]);
			}
        }

        public new FieldReadWrite<System.Decimal> Dollar1 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.Decimal>(_CompositeStruct.Dollar1, new ValueSynchronizer<System.Decimal>(synchronize_Dollar1, null));
				}
                return (FieldReadWrite<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar1"]);
			}
        }

        public new FieldReadWrite<System.Decimal> Dollar2 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.Decimal>(_CompositeStruct.Dollar2, new ValueSynchronizer<System.Decimal>(synchronize_Dollar2, null));
				}
                return (FieldReadWrite<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar2"]);
			}
        }

        public new FieldReadWrite<System.Decimal> Dollar3 {
			get {
				if (!IsAnchored) {
				    return new FieldReadWrite<System.Decimal>(_CompositeStruct.Dollar3, new ValueSynchronizer<System.Decimal>(synchronize_Dollar3, null));
				}
                return (FieldReadWrite<System.Decimal>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["Dollar3"]);
			}
        }


        /// <summary>
        /// Converts constraints and fields within the data to this native composite.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public void FromResult(ComponentValueCollection result) {
            _CompositeStruct.Dollar3 = (System.Decimal)result["Dollar3"];
            _CompositeStruct.Dollar2 = (System.Decimal)result["Dollar2"];
            _CompositeStruct.Dollar1 = (System.Decimal)result["Dollar1"];
            _CompositeStruct.IntegerValue = (System.Int16)result["IntegerValue"];
            _CompositeStruct.String3 = (System.String)result["String3"];
            _CompositeStruct.String2 = (System.String)result["String2"];
            _CompositeStruct.String1 = (System.String)result["String1"];
            synchronize(_CompositeStruct);
        }
    }
}
