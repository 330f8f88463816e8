#pragma warning disable 1591
namespace Microsoft.Dexterity.Applications.EzBankReconciliationDictionary
{
	#region Global Procedures
	
	#region startup_Reconcile
	public class StartupReconcileProcedure :
		Microsoft.Dexterity.Bridge.ProcedureBase
	{
		private static StartupReconcileProcedure instance = null;
		
		private StartupReconcileProcedure() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Procedures["startup_Reconcile"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this procedure that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static StartupReconcileProcedure _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new StartupReconcileProcedure();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new StartupReconcileProcedure.InvokeEventArgs(args));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this procedure. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// </summary>
		/// <seealso doc="B02162" />
		public class InvokeEventArgs :
			Microsoft.Dexterity.Bridge.ProcedureEventArgs
		{
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args): base(args)
			{
			}
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this procedure.
		/// </summary>
		/// <seealso doc="B02162" />
		public delegate void InvokeEventHandler(object sender, StartupReconcileProcedure.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="15485" />
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="15485" />
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Invokes this procedure.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the procedure will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary.</remarks>
		/// <seealso doc="B01806" doc-typeid="14309" />
		public void Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[0];
	
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
	
			
		}
	}
	#endregion
	#region TRIG_CM_Reconcile_CheckbookID_CHG
	public class TrigCmReconcileCheckbookIdChgProcedure :
		Microsoft.Dexterity.Bridge.ProcedureBase
	{
		private static TrigCmReconcileCheckbookIdChgProcedure instance = null;
		
		private TrigCmReconcileCheckbookIdChgProcedure() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Procedures["TRIG_CM_Reconcile_CheckbookID_CHG"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this procedure that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static TrigCmReconcileCheckbookIdChgProcedure _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new TrigCmReconcileCheckbookIdChgProcedure();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new TrigCmReconcileCheckbookIdChgProcedure.InvokeEventArgs(args));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this procedure. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// </summary>
		/// <seealso doc="B02162" />
		public class InvokeEventArgs :
			Microsoft.Dexterity.Bridge.ProcedureEventArgs
		{
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args): base(args)
			{
			}
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this procedure.
		/// </summary>
		/// <seealso doc="B02162" />
		public delegate void InvokeEventHandler(object sender, TrigCmReconcileCheckbookIdChgProcedure.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="15485" />
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="15485" />
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Invokes this procedure.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the procedure will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary.</remarks>
		/// <seealso doc="B01806" doc-typeid="14309" />
		public void Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[0];
	
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
	
			
		}
	}
	#endregion
	#region TRIG_CM_Reconcile_Form_POST
	public class TrigCmReconcileFormPostProcedure :
		Microsoft.Dexterity.Bridge.ProcedureBase
	{
		private static TrigCmReconcileFormPostProcedure instance = null;
		
		private TrigCmReconcileFormPostProcedure() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Procedures["TRIG_CM_Reconcile_Form_POST"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this procedure that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static TrigCmReconcileFormPostProcedure _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new TrigCmReconcileFormPostProcedure();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new TrigCmReconcileFormPostProcedure.InvokeEventArgs(args));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this procedure. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// </summary>
		/// <seealso doc="B02162" />
		public class InvokeEventArgs :
			Microsoft.Dexterity.Bridge.ProcedureEventArgs
		{
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args): base(args)
			{
			}
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this procedure.
		/// </summary>
		/// <seealso doc="B02162" />
		public delegate void InvokeEventHandler(object sender, TrigCmReconcileFormPostProcedure.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="15485" />
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="15485" />
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Invokes this procedure.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the procedure will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary.</remarks>
		/// <seealso doc="B01806" doc-typeid="14309" />
		public void Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[0];
	
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
	
			
		}
	}
	#endregion
	#region TRIG_Open_Registration
	public class TrigOpenRegistrationProcedure :
		Microsoft.Dexterity.Bridge.ProcedureBase
	{
		private static TrigOpenRegistrationProcedure instance = null;
		
		private TrigOpenRegistrationProcedure() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Procedures["TRIG_Open_Registration"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this procedure that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static TrigOpenRegistrationProcedure _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new TrigOpenRegistrationProcedure();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new TrigOpenRegistrationProcedure.InvokeEventArgs(args));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this procedure. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// </summary>
		/// <seealso doc="B02162" />
		public class InvokeEventArgs :
			Microsoft.Dexterity.Bridge.ProcedureEventArgs
		{
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args): base(args)
			{
			}
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this procedure.
		/// </summary>
		/// <seealso doc="B02162" />
		public delegate void InvokeEventHandler(object sender, TrigOpenRegistrationProcedure.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="15485" />
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="15485" />
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Invokes this procedure.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the procedure will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary.</remarks>
		/// <seealso doc="B01806" doc-typeid="14309" />
		public void Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[0];
	
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
	
			
		}
	}
	#endregion
	#region TRIG_Write_Installation_Information
	public class TrigWriteInstallationInformationProcedure :
		Microsoft.Dexterity.Bridge.ProcedureBase
	{
		private static TrigWriteInstallationInformationProcedure instance = null;
		
		private TrigWriteInstallationInformationProcedure() {}
		
		protected override Microsoft.Dexterity.Bridge.Script WrappedScript
		{
			get
			{
				return root.Dictionary.Procedures["TRIG_Write_Installation_Information"];
			}
		}
		
		/// <summary>
		/// Represents an instance of this procedure that can be shared between forms in this dictionary.
		/// </summary>
		/// <remarks>In FORTÉ, this would not technically be considered a singleton. This class does no bookkeeping between multiple instances in an application. However it exposes an instance member for those projects that wish to use it</remarks>
		[System.CLSCompliant(false)]
		public static TrigWriteInstallationInformationProcedure _Instance
		{ 
			get
			{ 
				if (instance == null)
					instance = new TrigWriteInstallationInformationProcedure();
				
				return instance;
			}
		}
		
		private System.Collections.Generic.Dictionary<string, string> userProperties;
		public System.Collections.Generic.Dictionary<string, string> UserProperties
		{
			get
			{
				if (userProperties == null)
					userProperties = new System.Collections.Generic.Dictionary<string, string>();
				return userProperties;
			}
		}
		
		private string documentation;
		public string Documentation
		{
			get
			{
				if (documentation == null)
					documentation = "";
				return documentation;
			}
		}
		
		protected override void FireInvokeEvent(Microsoft.Dexterity.Bridge.Argument[] args, System.Delegate handler)
		{
			InvokeEventHandler h = (InvokeEventHandler)handler;
			h(this, new TrigWriteInstallationInformationProcedure.InvokeEventArgs(args));
		}
		
		/// <summary>
		/// This delegate provides an abstraction of the arguments to this procedure. This type may not be instantiated by user code. The class instances are provided to attached event handlers at execution time.
		/// </summary>
		/// <seealso doc="B02162" />
		public class InvokeEventArgs :
			Microsoft.Dexterity.Bridge.ProcedureEventArgs
		{
			internal InvokeEventArgs(Microsoft.Dexterity.Bridge.Argument[] args): base(args)
			{
			}
		}
		/// <summary>
		/// Represents the signature for event handler delegates on this procedure.
		/// </summary>
		/// <seealso doc="B02162" />
		public delegate void InvokeEventHandler(object sender, TrigWriteInstallationInformationProcedure.InvokeEventArgs e);
		/// <summary>
		/// Adding an event handler for this event will insert its logic prior to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02155" doc-typeid="15485" />
		public event InvokeEventHandler InvokeBeforeOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.Before);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Adding an event handler for this event will insert its logic after to the logic provided in the dictionary.
		/// An optional argument provides the ability to override the base logic and to set a return value.
		/// </summary>
		/// <seealso doc="B02086" doc-typeid="15485" />
		public event InvokeEventHandler InvokeAfterOriginal
		{
			add
			{
				AddEventHandler(value, Microsoft.Dexterity.Bridge.AttachType.After);
			}
			remove
			{
				RemoveEventHandler(value);
			}
		}
		/// <summary>
		/// Invokes this procedure.
		/// </summary>
		/// <remarks>At execution time in FORTÉ, the base logic defined in the procedure will execute subject to whatever insertion or suppression of logic has occurred internal or external to this dictionary.</remarks>
		/// <seealso doc="B01806" doc-typeid="14309" />
		public void Invoke()
		{
			Microsoft.Dexterity.Bridge.Argument[] args = new Microsoft.Dexterity.Bridge.Argument[0];
	
			
			WrappedScript.Invoke(args, Microsoft.Dexterity.Bridge.InvokeOptions.Default);
	
			
		}
	}
	#endregion
	#endregion
}
#pragma warning restore 1591
