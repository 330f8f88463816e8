namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Diagnostics.CodeAnalysis;
	using System.Windows.Forms;
	using global::Microsoft.Dexterity.Bridge;

	// Begin non-localizable code

	/// <summary >Specifies the values of all components in Dexterity's 'SMTPobj' composite object.</summary >
	[OriginalName("SMTPobj")]
	public struct SmtPobjCompositeData {
		private String smtpServerId;

		private String smtpUserId;

		private String smtpPassword;

		private Boolean smtpEnableSsl;

		private String smtpPortId;

		private String smtpEMailAddress;

		/// <summary >Compares two structures for equality.</summary >
		/// <value >The values to compare.</value >
		/// <returns >True if the structures are equal.</returns >
		public static Boolean operator ==(SmtPobjCompositeData source, SmtPobjCompositeData target) {
			return source.Equals(target);
		}

		/// <summary >Compares two structures for inequality.</summary >
		/// <value >The values to compare.</value >
		/// <returns >True if the structures differ.</returns >
		public static Boolean operator !=(SmtPobjCompositeData source, SmtPobjCompositeData target) {
			return !(source == target);
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_ServerID': #mstr309</summary >
		public String SmtpServerId {
			get {
				return this.smtpServerId;
			}

			set {
				this.smtpServerId = value;
			}
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_UserID': #mstr311</summary >
		public String SmtpUserId {
			get {
				return this.smtpUserId;
			}

			set {
				this.smtpUserId = value;
			}
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_Password': The password for the outgoing SMTP mail server.</summary >
		public String SmtpPassword {
			get {
				return this.smtpPassword;
			}

			set {
				this.smtpPassword = value;
			}
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_EnableSSL': If SSL encryption should be used for sending mail.</summary >
		public Boolean SmtpEnableSsl {
			get {
				return this.smtpEnableSsl;
			}

			set {
				this.smtpEnableSsl = value;
			}
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_PortID': #mstr312</summary >
		public String SmtpPortId {
			get {
				return this.smtpPortId;
			}

			set {
				this.smtpPortId = value;
			}
		}

		/// <summary >Bridge generated the following documentation for 'SMTP_eMailAddress': #mstr310</summary >
		public String SmtpEMailAddress {
			get {
				return this.smtpEMailAddress;
			}

			set {
				this.smtpEMailAddress = value;
			}
		}

		/// <summary >Use GetHashCode on all components in the structure.</summary >
		/// <returns >This method is not intended for use in Dexterity.</returns >
		public override int GetHashCode() {
			int hashCode = 0;
			hashCode ^= this.SmtpServerId.GetHashCode();
			hashCode ^= this.SmtpUserId.GetHashCode();
			hashCode ^= this.SmtpPassword.GetHashCode();
			hashCode ^= this.SmtpEnableSsl.GetHashCode();
			hashCode ^= this.SmtpPortId.GetHashCode();
			hashCode ^= this.SmtpEMailAddress.GetHashCode();
			return hashCode;
		}

		/// <summary >Use the 'Equals' method if you want to compare two structures.</summary >
		/// <param name="obj">The structure to compare.</param >
		/// <returns >This method is not intended for use in Dexterity.</returns >
		public override Boolean Equals(Object obj) {
			if (!(obj is SmtPobjCompositeData)) {
				return false;
			}

			SmtPobjCompositeData target = (SmtPobjCompositeData)obj;
			if (this.SmtpServerId != target.SmtpServerId) {
				return false;
			}

			if (this.SmtpUserId != target.SmtpUserId) {
				return false;
			}

			if (this.SmtpPassword != target.SmtpPassword) {
				return false;
			}

			if (this.SmtpEnableSsl != target.SmtpEnableSsl) {
				return false;
			}

			if (this.SmtpPortId != target.SmtpPortId) {
				return false;
			}

			if (this.SmtpEMailAddress != target.SmtpEMailAddress) {
				return false;
			}

			return true;
		}
	}

	/// <summary >Read-only wrapper for Dexterity's 'SMTPobj' composite type.</summary >
	[OriginalName("SMTPobj")]
	public class SmtPobjCompositeReadOnly : IValue<SmtPobjCompositeData> {
		internal Microsoft.Dexterity.Bridge.CompositeField _CompositeField;

		internal SmtPobjCompositeData _CompositeStruct;

		/// <summary >Converts a 'SMTPobj' composite object to a struct of type 'SmtPobjCompositeData'.</summary >
		/// <param name="composite">The SMTPobj composite object.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjCompositeData(SmtPobjCompositeReadOnly composite) {
			if (composite == null) {
				throw new ArgumentNullException("composite");
			}

			return composite.Value;
		}

		/// <summary >Converts a 'SMTPobj' composite data struct to a composite of type 'SmtPobjCompositeReadOnly'.</summary >
		/// <param name="composite">The SMTPobj composite struct.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjCompositeReadOnly(SmtPobjCompositeData composite) {
			return new SmtPobjCompositeReadOnly(composite);
		}

		/// <summary >Converts an array of type CompositeFieldArray into a Dynamics Argument Collection.</summary >
		/// <param name="array">The CompositeFieldArray.</param >
		/// <returns >The Dynamics Argument Collection.</returns >
		public static Argument ArrayToArgument(CompositeFieldArray<SmtPobjCompositeReadOnly, SmtPobjCompositeData> array) {
			Argument argument = new Argument();
			if (array.IsAnchored) {
				argument.Handle = array.FullName;
				argument.ProductId = array.Dictionary.ProductId;
			}
			else {
				Argument[] arguments = new Argument[array.Length];
				for (Int32 i = 0; i < array.Length; i++) {
					arguments[i] = new Argument();
					arguments[i].Value = (ComponentValueCollection)array[i].ToArgument().Value;
				}

				argument.Value = arguments;
			}

			return argument;
		}

		/// <summary >Used internally to create a 'SMTPobj' composite object from a CompositeField.</summary >
		/// <param name="compositeField">The underlying CompositeField.</param >
		/// <summary >Standard constructor.  Only the tool should call this.</summary >
		public SmtPobjCompositeReadOnly(CompositeField compositeField) {
			if (compositeField == null) {
				throw new ArgumentNullException("compositeField");
			}

			this._CompositeField = compositeField;
		}

		/// <summary >Internal constructor.</summary >
		/// <param name="compositeStruct">The composite values.</param >
		public SmtPobjCompositeReadOnly(SmtPobjCompositeData compositeStruct) {
			this._CompositeStruct = compositeStruct;
		}

		/// <summary >Internal constructor.</summary >
		/// <param name="components">Component values.</param >
		public SmtPobjCompositeReadOnly(ComponentValueCollection components) {
			this._CompositeStruct.SmtpServerId = (String)components["SMTP_ServerID"];
			this._CompositeStruct.SmtpUserId = (String)components["SMTP_UserID"];
			this._CompositeStruct.SmtpPassword = (String)components["SMTP_Password"];
			this._CompositeStruct.SmtpEnableSsl = (Boolean)components["SMTP_EnableSSL"];
			this._CompositeStruct.SmtpPortId = (String)components["SMTP_PortID"];
			this._CompositeStruct.SmtpEMailAddress = (String)components["SMTP_eMailAddress"];
		}

		/// <summary >Returns true if this composite refers to an existing object in a dictionary.  Returns false if this composite object is a new instance.  If this method returns true, then changing a value in this composit immediately changes the underlying dictionary object.  Note that some methods will make this composite anchored - although it appeared to be non-anchored prior to calling the method.</summary >
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Boolean IsAnchored {
			get {
				return this._CompositeField != null;
			}
		}

		/// <summary >Accesses the underlying composite object.</summary >
		public SmtPobjCompositeData Value {
			get {
				if (!this.IsAnchored) {
					return this._CompositeStruct;
				}

				SmtPobjCompositeData compositeStruct = new SmtPobjCompositeData();
				compositeStruct.SmtpServerId = this.SmtpServerId.Value;
				compositeStruct.SmtpUserId = this.SmtpUserId.Value;
				compositeStruct.SmtpPassword = this.SmtpPassword.Value;
				compositeStruct.SmtpEnableSsl = this.SmtpEnableSsl.Value;
				compositeStruct.SmtpPortId = this.SmtpPortId.Value;
				compositeStruct.SmtpEMailAddress = this.SmtpEMailAddress.Value;
				return compositeStruct;
			}
		}

		/// <summary >Determines if this composite is empty.</summary >
		public Boolean IsEmpty {
			get {
				return this._CompositeField.IsEmpty;
			}
		}

		/// <summary >Determines if this composite is filled.</summary >
		public Boolean IsFilled {
			get {
				return this._CompositeField.IsFilled;
			}
		}

		/// <summary >The SMTP_ServerID component.</summary >
		public FieldReadOnly<String> SmtpServerId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<String>(this._CompositeStruct.SmtpServerId);
				}

				return (FieldReadOnly<String>)this._CompositeField.Value["SMTP_ServerID"];
			}
		}

		/// <summary >The SMTP_UserID component.</summary >
		public FieldReadOnly<String> SmtpUserId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<String>(this._CompositeStruct.SmtpUserId);
				}

				return (FieldReadOnly<String>)this._CompositeField.Value["SMTP_UserID"];
			}
		}

		/// <summary >The SMTP_Password component.</summary >
		public FieldReadOnly<String> SmtpPassword {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<String>(this._CompositeStruct.SmtpPassword);
				}

				return (FieldReadOnly<String>)this._CompositeField.Value["SMTP_Password"];
			}
		}

		/// <summary >The SMTP_EnableSSL component.</summary >
		public FieldReadOnly<Boolean> SmtpEnableSsl {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<Boolean>(this._CompositeStruct.SmtpEnableSsl);
				}

				return (FieldReadOnly<Boolean>)this._CompositeField.Value["SMTP_EnableSSL"];
			}
		}

		/// <summary >The SMTP_PortID component.</summary >
		public FieldReadOnly<String> SmtpPortId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<String>(this._CompositeStruct.SmtpPortId);
				}

				return (FieldReadOnly<String>)this._CompositeField.Value["SMTP_PortID"];
			}
		}

		/// <summary >The SMTP_eMailAddress component.</summary >
		public FieldReadOnly<String> SmtpEMailAddress {
			get {
				if (!this.IsAnchored) {
					return new FieldReadOnly<String>(this._CompositeStruct.SmtpEMailAddress);
				}

				return (FieldReadOnly<String>)this._CompositeField.Value["SMTP_eMailAddress"];
			}
		}

		/// <summary >Converts a composite type to a Dynamics Argument Collection.</summary >
		/// <returns >The Dynamics Argument Collection.</returns >
		[EditorBrowsable(EditorBrowsableState.Never)]
		public virtual Argument ToArgument() {
			Argument argument = new Argument();
			if (this.IsAnchored) {
				argument.Handle = this._CompositeField.FullName;
				argument.ProductId = this._CompositeField.Dictionary.ProductId;
			}
			else {
				ComponentValueCollection targets = new ComponentValueCollection();
				targets.Add("SMTP_ServerID", this._CompositeStruct.SmtpServerId);
				targets.Add("SMTP_UserID", this._CompositeStruct.SmtpUserId);
				targets.Add("SMTP_Password", this._CompositeStruct.SmtpPassword);
				targets.Add("SMTP_EnableSSL", this._CompositeStruct.SmtpEnableSsl);
				targets.Add("SMTP_PortID", this._CompositeStruct.SmtpPortId);
				targets.Add("SMTP_eMailAddress", this._CompositeStruct.SmtpEMailAddress);
				argument.Value = targets;
			}

			return argument;
		}
	}

	/// <summary >Read/write wrapper for Dexterity's 'SMTPobj' composite type.</summary >
	[OriginalName("SMTPobj")]
	public class SmtPobjComposite : SmtPobjCompositeReadOnly {
		internal ValueSynchronizer<SmtPobjCompositeData> synchronizer;

		internal ComponentValueCollection _ComponentCollection = null;

		/// <summary >Used internally to create a 'SMTPobj' composite object from composite values.</summary >
		/// <param name="compositeStruct">The underlying composite object.</param >
		/// <param name="s">A method to call whenever the composite changes.</param >
		/// <summary >Standard constructor.  Only the tool should call this.</summary >
		public SmtPobjComposite(SmtPobjCompositeData compositeStruct, ValueSynchronizer<SmtPobjCompositeData> s) : 
				base(compositeStruct) {
			this.synchronizer = s;
		}

		/// <summary >Converts a 'SMTPobj' composite object to a struct of type 'SmtPobjCompositeData'.</summary >
		/// <param name="composite">The SMTPobj composite object.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjCompositeData(SmtPobjComposite composite) {
			if (composite == null) {
				throw new ArgumentNullException("composite");
			}

			return composite.Value;
		}

		/// <summary >Converts a 'SMTPobj' composite data struct to a composite of type 'SmtPobjComposite'.</summary >
		/// <param name="composite">The SMTPobj composite struct.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjComposite(SmtPobjCompositeData composite) {
			return new SmtPobjComposite(composite);
		}

		private void synchronize(SmtPobjCompositeData value) {
			if (this.synchronizer != null) {
				this.synchronizer.Synchronize(value);
			}
		}

		/// <summary >Converts an array of type CompositeFieldArray into a Dynamics Argument Collection.</summary >
		/// <param name="array">The CompositeFieldArray.</param >
		/// <returns >The Dynamics Argument Collection.</returns >
		public static Argument ArrayToArgument(CompositeFieldArray<SmtPobjComposite, SmtPobjCompositeData> array) {
			Argument argument = new Argument();
			if (array.IsAnchored) {
				argument.Handle = array.FullName;
				argument.ProductId = array.Dictionary.ProductId;
			}
			else {
				Argument[] arguments = new Argument[array.Length];
				for (Int32 i = 0; i < array.Length; i++) {
					arguments[i] = new Argument();
					arguments[i].Value = (ComponentValueCollection)array[i].ToArgument().Value;
				}

				argument.Value = arguments;
			}

			return argument;
		}

		/// <summary >Enables all components in the composite.</summary >
		public void Enable() {
			this._CompositeField.Enable();
		}

		/// <summary >Disables all components in the composite.</summary >
		public void Disable() {
			this._CompositeField.Disable();
		}

		/// <summary >Shows all components in the composite.</summary >
		public void Show() {
			this._CompositeField.Show();
		}

		/// <summary >Hides all components in the composite.</summary >
		public void Hide() {
			this._CompositeField.Hide();
		}

		/// <summary >Locks all components in the composite.</summary >
		public void Lock() {
			this._CompositeField.Lock();
		}

		/// <summary >Unlocks all components in the composite.</summary >
		public void Unlock() {
			this._CompositeField.Unlock();
		}

		/// <summary >Clears all components in the composite.</summary >
		public void Clear() {
			this._CompositeField.Clear();
		}

		/// <summary >Fills all empty components with default values.</summary >
		public void Fill() {
			this._CompositeField.Fill();
		}

		internal void synchronize_SmtpServerId(String value, Object synchKey) {
			this._CompositeStruct.SmtpServerId = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_ServerID"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		internal void synchronize_SmtpUserId(String value, Object synchKey) {
			this._CompositeStruct.SmtpUserId = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_UserID"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		internal void synchronize_SmtpPassword(String value, Object synchKey) {
			this._CompositeStruct.SmtpPassword = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_Password"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		internal void synchronize_SmtpEnableSsl(Boolean value, Object synchKey) {
			this._CompositeStruct.SmtpEnableSsl = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_EnableSSL"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		internal void synchronize_SmtpPortId(String value, Object synchKey) {
			this._CompositeStruct.SmtpPortId = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_PortID"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		internal void synchronize_SmtpEMailAddress(String value, Object synchKey) {
			this._CompositeStruct.SmtpEMailAddress = value;
			if (this._ComponentCollection != null) {
				this._ComponentCollection["SMTP_eMailAddress"] = value;
			}

			this.synchronize(this._CompositeStruct);
		}

		/// <summary >Used internally to create a 'SMTPobj' composite object from a CompositeField.</summary >
		/// <param name="compositeField">The underlying CompositeField.</param >
		/// <summary >Standard constructor.  Only the tool should call this.</summary >
		public SmtPobjComposite(CompositeField compositeField) : base(compositeField) {
		}

		/// <summary >Internal constructor.  Do not call.</summary >
		/// <param name="compositeStruct">Composite values.</param >
		public SmtPobjComposite(SmtPobjCompositeData compositeStruct) : base(compositeStruct) {
		}

		/// <summary >Internal constructor.</summary >
		/// <param name="components">Component values.</param >
		public SmtPobjComposite(ComponentValueCollection components) : base(components) {
			this._ComponentCollection = components;
		}

		/// <summary >Gets or sets the SMTPobj composite object.</summary >
		public SmtPobjCompositeData Value {
			get {
				return base.Value;
			}

			set {
				this.SmtpServerId.Value = value.SmtpServerId;
				this.synchronize(value);
				this.SmtpUserId.Value = value.SmtpUserId;
				this.synchronize(value);
				this.SmtpPassword.Value = value.SmtpPassword;
				this.synchronize(value);
				this.SmtpEnableSsl.Value = value.SmtpEnableSsl;
				this.synchronize(value);
				this.SmtpPortId.Value = value.SmtpPortId;
				this.synchronize(value);
				this.SmtpEMailAddress.Value = value.SmtpEMailAddress;
				this.synchronize(value);
			}
		}

		/// <summary >The SMTP_ServerID component.</summary >
		/// <value >#mstr309</value >
		/// <returns >#mstr309</returns >
		public FieldReadWrite<String> SmtpServerId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<String>(this._CompositeStruct.SmtpServerId, new ValueSynchronizer<String>(new ValueSynchronizationCallback<String>(this.synchronize_SmtpServerId), null));
				}

				return (FieldReadWrite<String>)this._CompositeField.Value["SMTP_ServerID"];
			}
		}

		/// <summary >The SMTP_UserID component.</summary >
		/// <value >#mstr311</value >
		/// <returns >#mstr311</returns >
		public FieldReadWrite<String> SmtpUserId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<String>(this._CompositeStruct.SmtpUserId, new ValueSynchronizer<String>(new ValueSynchronizationCallback<String>(this.synchronize_SmtpUserId), null));
				}

				return (FieldReadWrite<String>)this._CompositeField.Value["SMTP_UserID"];
			}
		}

		/// <summary >The SMTP_Password component.</summary >
		/// <value >The password for the outgoing SMTP mail server.</value >
		/// <returns >The password for the outgoing SMTP mail server.</returns >
		public FieldReadWrite<String> SmtpPassword {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<String>(this._CompositeStruct.SmtpPassword, new ValueSynchronizer<String>(new ValueSynchronizationCallback<String>(this.synchronize_SmtpPassword), null));
				}

				return (FieldReadWrite<String>)this._CompositeField.Value["SMTP_Password"];
			}
		}

		/// <summary >The SMTP_EnableSSL component.</summary >
		/// <value >If SSL encryption should be used for sending mail.</value >
		/// <returns >If SSL encryption should be used for sending mail.</returns >
		public FieldReadWrite<Boolean> SmtpEnableSsl {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<Boolean>(this._CompositeStruct.SmtpEnableSsl, new ValueSynchronizer<Boolean>(new ValueSynchronizationCallback<Boolean>(this.synchronize_SmtpEnableSsl), null));
				}

				return (FieldReadWrite<Boolean>)this._CompositeField.Value["SMTP_EnableSSL"];
			}
		}

		/// <summary >The SMTP_PortID component.</summary >
		/// <value >#mstr312</value >
		/// <returns >#mstr312</returns >
		public FieldReadWrite<String> SmtpPortId {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<String>(this._CompositeStruct.SmtpPortId, new ValueSynchronizer<String>(new ValueSynchronizationCallback<String>(this.synchronize_SmtpPortId), null));
				}

				return (FieldReadWrite<String>)this._CompositeField.Value["SMTP_PortID"];
			}
		}

		/// <summary >The SMTP_eMailAddress component.</summary >
		/// <value >#mstr310</value >
		/// <returns >#mstr310</returns >
		public FieldReadWrite<String> SmtpEMailAddress {
			get {
				if (!this.IsAnchored) {
					return new FieldReadWrite<String>(this._CompositeStruct.SmtpEMailAddress, new ValueSynchronizer<String>(new ValueSynchronizationCallback<String>(this.synchronize_SmtpEMailAddress), null));
				}

				return (FieldReadWrite<String>)this._CompositeField.Value["SMTP_eMailAddress"];
			}
		}

		/// <summary >Sets the composite object from a component value collection.</summary >
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void FromResult(ComponentValueCollection result) {
			this._CompositeStruct.SmtpEMailAddress = (String)result["SMTP_eMailAddress"];
			this._CompositeStruct.SmtpPortId = (String)result["SMTP_PortID"];
			this._CompositeStruct.SmtpEnableSsl = (Boolean)result["SMTP_EnableSSL"];
			this._CompositeStruct.SmtpPassword = (String)result["SMTP_Password"];
			this._CompositeStruct.SmtpUserId = (String)result["SMTP_UserID"];
			this._CompositeStruct.SmtpServerId = (String)result["SMTP_ServerID"];
			this.synchronize(this._CompositeStruct);
		}
	}

	/// <summary >Read/write wrapper with events for Dexterity's 'SMTPobj' composite type.</summary >
	[OriginalName("SMTPobj")]
	public class SmtPobjCompositeWithEvents : SmtPobjComposite {
		/// <summary >Internal constructor.</summary >
		/// <param name="compositeStruct">The composite values.</param >
		/// <param name="s">A method to call whenever the composite changes.</param >
		public SmtPobjCompositeWithEvents(SmtPobjCompositeData compositeStruct, ValueSynchronizer<SmtPobjCompositeData> s) : 
				base(compositeStruct, s) {
		}

		/// <summary >Converts a 'SMTPobj' composite object to a struct of type 'SmtPobjCompositeData'.</summary >
		/// <param name="composite">The SMTPobj composite object.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjCompositeData(SmtPobjCompositeWithEvents composite) {
			if (composite == null) {
				throw new ArgumentNullException("composite");
			}

			return composite.Value;
		}

		/// <summary >Converts a 'SMTPobj' composite data struct to a composite of type 'SmtPobjCompositeWithEvents'.</summary >
		/// <param name="composite">The SMTPobj composite struct.</param >
		/// <returns >The composite values.</returns >
		public static implicit operator SmtPobjCompositeWithEvents(SmtPobjCompositeData composite) {
			return new SmtPobjCompositeWithEvents(composite);
		}

		/// <summary >Sets the focus on this composite.</summary >
		public void Focus() {
			this._CompositeField.Focus();
		}

		/// <summary >Runs the 'validate' event for the composite.</summary >
		public void RunValidate() {
			this._CompositeField.RunValidate();
		}

		/// <summary >Runs the 'validate' event and allows you to cancel the 'leave' event.</summary >
		/// <param name="force">True to cancel the 'leave' event; False to let the leave event proceed.</param >
		public void ForceValidate(Boolean force) {
			this._CompositeField.ForceValidate(force);
		}

		/// <summary >Occurs before the 'enter' event script executes.</summary >
		public event CancelEventHandler EnterBeforeOriginal {
			add {
				this._CompositeField.EnterBeforeOriginal += value;
			}

			remove {
				this._CompositeField.EnterBeforeOriginal -= value;
			}
		}

		/// <summary >Occurs after the 'enter' event script executes.</summary >
		public event EventHandler EnterAfterOriginal {
			add {
				this._CompositeField.EnterAfterOriginal += value;
			}

			remove {
				this._CompositeField.EnterAfterOriginal -= value;
			}
		}

		/// <summary >Occurs before the 'leave' event script executes.</summary >
		public event CancelEventHandler LeaveBeforeOriginal {
			add {
				this._CompositeField.LeaveBeforeOriginal += value;
			}

			remove {
				this._CompositeField.LeaveBeforeOriginal -= value;
			}
		}

		/// <summary >Occurs after the 'leave' event script executes.</summary >
		public event EventHandler LeaveAfterOriginal {
			add {
				this._CompositeField.LeaveAfterOriginal += value;
			}

			remove {
				this._CompositeField.LeaveAfterOriginal -= value;
			}
		}

		/// <summary >Occurs before the 'validate' event script executes.</summary >
		public event CancelEventHandler ValidateBeforeOriginal {
			add {
				this._CompositeField.ValidateBeforeOriginal += value;
			}

			remove {
				this._CompositeField.ValidateBeforeOriginal -= value;
			}
		}

		/// <summary >Occurs after the 'validate' event script executes.</summary >
		public event EventHandler ValidateAfterOriginal {
			add {
				this._CompositeField.ValidateAfterOriginal += value;
			}

			remove {
				this._CompositeField.ValidateAfterOriginal -= value;
			}
		}

		/// <summary >Occurs after the composite changes.</summary >
		public event EventHandler Change {
			add {
				this._CompositeField.Change += value;
			}

			remove {
				this._CompositeField.Change -= value;
			}
		}

		/// <summary >Converts an array of type CompositeFieldArray into a Dynamics Argument Collection.</summary >
		/// <param name="array">The CompositeFieldArray.</param >
		/// <returns >The Dynamics Argument Collection.</returns >
		public static Argument ArrayToArgument(CompositeFieldArray<SmtPobjCompositeWithEvents, SmtPobjCompositeData> array) {
			Argument argument = new Argument();
			if (array.IsAnchored) {
				argument.Handle = array.FullName;
				argument.ProductId = array.Dictionary.ProductId;
			}
			else {
				Argument[] arguments = new Argument[array.Length];
				for (Int32 i = 0; i < array.Length; i++) {
					arguments[i] = new Argument();
					arguments[i].Value = (ComponentValueCollection)array[i].ToArgument().Value;
				}

				argument.Value = arguments;
			}

			return argument;
		}

		/// <summary >Used internally to create a 'SMTPobj' composite object from a CompositeField.</summary >
		/// <param name="compositeField">The underlying CompositeField.</param >
		/// <summary >Standard constructor.  Only the tool should call this.</summary >
		public SmtPobjCompositeWithEvents(CompositeField compositeField) : base(compositeField) {
		}

		/// <summary >Internal constructor.  Do not call.</summary >
		/// <param name="compositeStruct">Composite values.</param >
		public SmtPobjCompositeWithEvents(SmtPobjCompositeData compositeStruct) : base(compositeStruct) {
		}
	}

	// End non-localizable code
}
