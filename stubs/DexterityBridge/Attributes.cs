// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): the attributes, enums and delegates
// that application assemblies use.
using System;

namespace Microsoft.Dexterity.Bridge
{
    /// <summary>Names the Dexterity resource a generated class or property wraps.</summary>
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Struct | AttributeTargets.Property, AllowMultiple = false)]
    public sealed class OriginalNameAttribute : Attribute
    {
        public OriginalNameAttribute(string originalName)
        {
            OriginalName = originalName;
        }

        public string OriginalName { get; private set; }
    }

    /// <summary>Names the dictionary and the resource path a generated class refers to.</summary>
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class DictionaryReferenceAttribute : Attribute
    {
        public DictionaryReferenceAttribute(string dictionary, string path)
        {
            Dictionary = dictionary;
            Path = path;
        }

        public string Dictionary { get; private set; }

        public string Path { get; private set; }
    }

    /// <summary>When an event handler runs relative to the original script.</summary>
    public enum AttachType
    {
        Before,
        After
    }

    /// <summary>Options of <see cref="Script.Invoke(Argument[], InvokeOptions)"/>.</summary>
    public enum InvokeOptions
    {
        None = 0,
        Default = None
    }

    /// <summary>The scripts a scrolling window runs for its lines.</summary>
    public enum TriggerType
    {
        LineChange,
        LineDelete,
        LineFill,
        LineInsert,
        LineLeave,
        LineEnter
    }

    /// <summary>Called when an unanchored value changes.</summary>
    public delegate void ValueSynchronizationCallback<T>(T value, object synchKey);
}
