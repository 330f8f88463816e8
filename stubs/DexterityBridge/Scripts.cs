// Stand-in for Microsoft.Dexterity.Bridge (Dynamics GP's Dexterity runtime API): procedures and functions, and the
// base classes that application assemblies derive their proxies from. Script.Invoke runs the attached before-handlers,
// then the original script, then the after-handlers. The original is the dictionary's sanScript, which runs in GP
// itself and is not rebuilt here: the stand-in's original does nothing, so arguments and return values are what the
// caller and the handlers leave in them.
using System;
using System.Collections.Generic;

namespace Microsoft.Dexterity.Bridge
{
    public class Script
    {
        private readonly List<Attachment> handlers = new List<Attachment>();

        internal Script(bool isFunction)
        {
            IsFunction = isFunction;
        }

        /// <summary>A function gets its return slot at args[0], the parameters from args[1].</summary>
        internal bool IsFunction { get; private set; }

        public void Invoke(Argument[] args)
        {
            Invoke(args, InvokeOptions.None);
        }

        public void Invoke(Argument[] args, InvokeOptions options)
        {
            if (args == null)
                throw new ArgumentNullException("args");
            Argument returnValue = null;
            Argument[] parameters = args;
            if (IsFunction && args.Length == 0)
            {
                // A proxy that passes no return slot: its handlers get a return value of their own.
                returnValue = new Argument();
            }
            else if (IsFunction)
            {
                returnValue = args[0];
                parameters = new Argument[args.Length - 1];
                Array.Copy(args, 1, parameters, 0, parameters.Length);
            }
            Attachment[] attached = handlers.ToArray();
            foreach (Attachment a in attached)
                if (a.Type == AttachType.Before)
                    a.Proxy.Fire(parameters, returnValue, a.Handler);
            // The original script runs in Dynamics GP; nothing of it is rebuilt here.
            foreach (Attachment a in attached)
                if (a.Type == AttachType.After)
                    a.Proxy.Fire(parameters, returnValue, a.Handler);
        }

        internal void Attach(ScriptBase proxy, Delegate handler, AttachType type)
        {
            if (handler != null)
                handlers.Add(new Attachment(proxy, handler, type));
        }

        internal void Detach(ScriptBase proxy, Delegate handler)
        {
            handlers.RemoveAll(a => a.Proxy == proxy && Equals(a.Handler, handler));
        }

        private sealed class Attachment
        {
            internal Attachment(ScriptBase proxy, Delegate handler, AttachType type)
            {
                Proxy = proxy;
                Handler = handler;
                Type = type;
            }

            internal ScriptBase Proxy { get; private set; }
            internal Delegate Handler { get; private set; }
            internal AttachType Type { get; private set; }
        }
    }

    /// <summary>Common base of <see cref="ProcedureBase"/> and <see cref="FunctionBase"/>.</summary>
    public abstract class ScriptBase
    {
        internal ScriptBase()
        {
        }

        protected internal abstract Script WrappedScript { get; }

        internal abstract void Fire(Argument[] args, Argument returnValue, Delegate handler);

        protected void AddEventHandler(Delegate handler, AttachType attachType)
        {
            WrappedScript.Attach(this, handler, attachType);
        }

        protected void RemoveEventHandler(Delegate handler)
        {
            WrappedScript.Detach(this, handler);
        }

        /// <summary>An argument for a field: bound to it when anchored, its value otherwise, missing (with T's default) when null.</summary>
        protected Argument PrimitiveToArgument<T>(FieldReadOnly<T> field)
        {
            if (field == null)
                return new MissingArgument { Value = default(T) };
            Argument argument = new Argument();
            if (field.IsAnchored)
            {
                argument.cell = field.cell;
                argument.Handle = field.FullName;
                argument.ProductId = field.Dictionary.ProductId;
            }
            else
            {
                argument.Value = field.Value;
            }
            return argument;
        }
    }

    public abstract class ProcedureBase : ScriptBase
    {
        protected ProcedureBase()
        {
        }

        protected abstract void FireInvokeEvent(Argument[] args, Delegate handler);

        internal sealed override void Fire(Argument[] args, Argument returnValue, Delegate handler)
        {
            FireInvokeEvent(args, handler);
        }
    }

    public abstract class FunctionBase : ScriptBase
    {
        protected FunctionBase()
        {
        }

        protected abstract void FireInvokeEvent(Argument[] args, Argument returnValue, Delegate handler);

        internal sealed override void Fire(Argument[] args, Argument returnValue, Delegate handler)
        {
            FireInvokeEvent(args, returnValue, handler);
        }

        /// <summary>An array argument: its value is one argument per element.</summary>
        protected Argument ArrayOfPrimitivesToArgument<T>(FieldArrayReadOnly<T> array)
        {
            if (array == null)
                return new MissingArgument();
            Argument[] elements = new Argument[array.Length];
            for (int i = 0; i < elements.Length; i++)
            {
                elements[i] = new Argument();
                if (array.IsAnchored)
                    elements[i].cell = array.arrayCell.Element(i);
                else
                    elements[i].Value = array[i];
            }
            Argument argument = new Argument();
            argument.Value = elements;
            return argument;
        }
    }

    /// <summary>What a procedure's handlers get: the arguments, which they may set.</summary>
    public class ProcedureEventArgs : EventArgs
    {
        protected Argument[] _arguments;

        protected ProcedureEventArgs(Argument[] args)
        {
            _arguments = args;
        }
    }

    /// <summary>What a function's handlers get: the arguments without the return slot, and the return slot.</summary>
    public class FunctionEventArgs : ProcedureEventArgs
    {
        protected Argument _returnValue;

        protected FunctionEventArgs(Argument[] args, Argument returnValue) : base(args)
        {
            _returnValue = returnValue;
        }
    }

    /// <summary>Base of the generated table proxies.</summary>
    public abstract class TableProxy
    {
        protected TableProxy()
        {
        }

        protected internal abstract Table WrappedTable { get; }
    }

    /// <summary>Base of the generated form proxies.</summary>
    public abstract class FormProxy
    {
        private readonly DictionaryForm form;

        protected FormProxy(DictionaryForm form)
        {
            this.form = form;
        }

        internal DictionaryForm Form { get { return form; } }
    }

    /// <summary>Base of the generated window proxies.</summary>
    public abstract class WindowProxy
    {
        private readonly Window window;

        protected WindowProxy(Window window)
        {
            this.window = window;
        }

        internal Window Window { get { return window; } }
    }
}
