// Stand-in for the few types of Dynamics GP's own Dynamics dictionary assembly (namespace
// Microsoft.Dexterity.Applications.DynamicsDictionary) that the EzBankReconciliation application assembly names:
// the 'Account Number' composite (read-only) and the 'MC Def Structure' composite. The stand-in holds no definition of
// their components: they are kept by component name, as the runtime passes them.
using System;
using System.Collections.Generic;
using Microsoft.Dexterity.Bridge;

namespace Microsoft.Dexterity.Applications.DynamicsDictionary
{
    /// <summary>Read-only wrapper of Dynamics' 'Account Number' composite.</summary>
    [OriginalName("Account Number")]
    public class AccountNumberCompositeReadOnly
    {
        private readonly ComponentValueCollection components;

        public AccountNumberCompositeReadOnly(ComponentValueCollection components)
        {
            this.components = components ?? new ComponentValueCollection();
        }

        /// <summary>A component's value.</summary>
        public object this[string componentName]
        {
            get { return components[componentName]; }
        }

        public virtual Argument ToArgument()
        {
            Argument argument = new Argument();
            argument.Value = components;
            return argument;
        }
    }

    /// <summary>The component values of Dynamics' 'MC Def Structure' composite, by component name.</summary>
    [OriginalName("MC Def Structure")]
    public struct McDefStructureCompositeData
    {
        private Dictionary<string, object> components;

        public object this[string componentName]
        {
            get
            {
                object value = null;
                if (components != null)
                    components.TryGetValue(componentName, out value);
                return value;
            }
            set
            {
                if (components == null)
                    components = new Dictionary<string, object>(StringComparer.Ordinal);
                components[componentName] = value;
            }
        }

        internal IEnumerable<KeyValuePair<string, object>> Components
        {
            get { return components ?? new Dictionary<string, object>(); }
        }
    }

    /// <summary>Read/write wrapper of Dynamics' 'MC Def Structure' composite (unanchored).</summary>
    [OriginalName("MC Def Structure")]
    public class McDefStructureComposite
    {
        private McDefStructureCompositeData data;
        private readonly ComponentValueCollection components;

        public McDefStructureComposite(McDefStructureCompositeData data)
        {
            this.data = data;
        }

        /// <summary>A composite over the component values a script passed; setting <see cref="Value"/> writes them back.</summary>
        public McDefStructureComposite(ComponentValueCollection components)
        {
            this.components = components;
            if (components != null)
                FromResult(components);
        }

        public static implicit operator McDefStructureComposite(McDefStructureCompositeData data)
        {
            return new McDefStructureComposite(data);
        }

        public static implicit operator McDefStructureCompositeData(McDefStructureComposite composite)
        {
            if (composite == null)
                throw new ArgumentNullException("composite");
            return composite.data;
        }

        public bool IsAnchored
        {
            get { return false; }
        }

        public McDefStructureCompositeData Value
        {
            get { return data; }
            set
            {
                data = value;
                if (components != null)
                    foreach (KeyValuePair<string, object> component in value.Components)
                        components[component.Key] = component.Value;
            }
        }

        public virtual Argument ToArgument()
        {
            ComponentValueCollection components = new ComponentValueCollection();
            foreach (KeyValuePair<string, object> component in data.Components)
                components.Add(component.Key, component.Value);
            Argument argument = new Argument();
            argument.Value = components;
            return argument;
        }

        public void FromResult(ComponentValueCollection result)
        {
            McDefStructureCompositeData copy = new McDefStructureCompositeData();
            foreach (string name in result.Names)
                copy[name] = result[name];
            data = copy;
        }
    }
}
