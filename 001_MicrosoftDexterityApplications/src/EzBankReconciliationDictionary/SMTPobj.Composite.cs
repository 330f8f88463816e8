namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
    using System;
    using System.Collections.Generic;
    using System.Diagnostics.CodeAnalysis;
    using System.Resources;
    using Microsoft.Dexterity.Bridge;

    /// <summary>
    /// Represents both a record and a composite field.
    /// This record includes field-change events on its contents.
    /// It is generated because of the WithEvents consumer property group set.
    /// </summary>
    [OriginalName("SMTPobj")]
    public class SmtPobjCompositeWithFullEvents : SmtPobjCompositeWithEvents {
        /// <summary>
        /// Initializes a new instance of the SmtPobjCompositeWithFullEvents class using the specified composite data and synchronizer.
        /// </summary>
        public SmtPobjCompositeWithFullEvents(SmtPobjCompositeData compositeStruct, ValueSynchronizer<SmtPobjCompositeData> s) : base(compositeStruct, s) {
        }

        /// <summary>
        /// Implicitly converts the given Dexterity composite to a data value structure.
        /// </summary>
        [SuppressMessage("Microsoft.Design", "CA1062:Validate arguments of public methods", Justification = "Generated code")]
        public static implicit operator SmtPobjCompositeData(SmtPobjCompositeWithFullEvents composite) {
            if (composite == null) {
                throw new ArgumentNullException("composite");
            }
            return composite.Value;
        }

        /// <summary>
        /// Implicitly converts the given data value structure to a Dexterity composite.
        /// </summary>
        public static implicit operator SmtPobjCompositeWithFullEvents(SmtPobjCompositeData composite) {
            return new SmtPobjCompositeWithFullEvents(composite);
        }

        /// <summary>
        /// Converts an array of Dexterity composites to an argument for use when calling a business rule function.
        /// </summary>
        public static Argument ArrayToArgument(CompositeFieldArray<SmtPobjCompositeWithFullEvents, SmtPobjCompositeData> array) {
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
        /// Initializes a new instance of the SmtPobjCompositeWithFullEvents class with the given field to anchor it to the dictionary.
        /// </summary>
        public SmtPobjCompositeWithFullEvents(CompositeField compositeField) : base(compositeField) {
        }

        /// <summary>
        /// Initializes a new instance of the SmtPobjCompositeWithFullEvents class using the specified composite data.
        /// </summary>
        public SmtPobjCompositeWithFullEvents(SmtPobjCompositeData compositeStruct) : base(compositeStruct) {
        }

        /// <summary>
        /// SMTP_ServerID, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<System.String> SmtpServerId {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<System.String>(_CompositeStruct.SmtpServerId, new ValueSynchronizer<System.String>(synchronize_SmtpServerId, null));
                }
                return (FieldWithEvents<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_ServerID"]);
            }
        }

        /// <summary>
        /// SMTP_UserID, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<System.String> SmtpUserId {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<System.String>(_CompositeStruct.SmtpUserId, new ValueSynchronizer<System.String>(synchronize_SmtpUserId, null));
                }
                return (FieldWithEvents<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_UserID"]);
            }
        }

        /// <summary>
        /// SMTP_Password, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<System.String> SmtpPassword {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<System.String>(_CompositeStruct.SmtpPassword, new ValueSynchronizer<System.String>(synchronize_SmtpPassword, null));
                }
                return (FieldWithEvents<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_Password"]);
            }
        }

        /// <summary>
        /// SMTP_EnableSSL, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<bool> SmtpEnableSsl {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<bool>(_CompositeStruct.SmtpEnableSsl, new ValueSynchronizer<bool>(synchronize_SmtpEnableSsl, null));
                }
                return (FieldWithEvents<bool>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_EnableSSL"]);
            }
        }

        /// <summary>
        /// SMTP_PortID, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<System.String> SmtpPortId {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<System.String>(_CompositeStruct.SmtpPortId, new ValueSynchronizer<System.String>(synchronize_SmtpPortId, null));
                }
                return (FieldWithEvents<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_PortID"]);
            }
        }

        /// <summary>
        /// SMTP_eMailAddress, from the SMTPobj composite.
        /// </summary>
        public FieldWithEvents<System.String> SmtpEMailAddress {
            [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2241:ProvideCorrectArgumentsToFormattingMethods", MessageId = "System.String.Format(System.String,System.Object)", Justification = "Generated code without proper format parameters.")]
            get {
                if (!IsAnchored) {
                    return new FieldWithEvents<System.String>(_CompositeStruct.SmtpEMailAddress, new ValueSynchronizer<System.String>(synchronize_SmtpEMailAddress, null));
                }
                return (FieldWithEvents<System.String>)(((FieldReadWrite<Microsoft.Dexterity.Bridge.Composite>)_CompositeField).Value["SMTP_eMailAddress"]);
            }
        }
    }
}
