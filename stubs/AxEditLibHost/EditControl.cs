// Stands in for the OCX of the edit controls (fpBoolean, fpCurrency, fpDateTime, fpDoubleSingle, fpLongInteger,
// fpMask, fpText): a text box filling the host, answering their IfpXxx interface through a transparent proxy
// and raising their events through the sink. Carrier stands in for the OLE font and picture objects.
namespace AxEditLib
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Globalization;
    using System.Reflection;
    using System.Runtime.ExceptionServices;
    using System.Runtime.Remoting;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;
    using System.Windows.Forms;

    // Its transparent proxy casts to any interface; Invoke answers every member called through it.
    internal class Carrier : RealProxy, IRemotingTypeInfo
    {
        protected readonly object Target;

        protected Carrier(object target) : base(typeof(MarshalByRefObject)) { Target = target; }
        public string TypeName { get; set; }
        public bool CanCastTo(Type type, object o) { return type.IsInterface; }

        // A Font or Image passes through an IFontDisp or IPictureDisp slot; no caller uses their members.
        public override IMessage Invoke(IMessage msg)
        {
            return new ReturnMessage(new NotSupportedException(), (IMethodCallMessage)msg);
        }

        internal static object Wrap(object o) { return o == null ? null : new Carrier(o).GetTransparentProxy(); }
        internal static object Unwrap(object o) { return o == null ? null : ((Carrier)RemotingServices.GetRealProxy(o)).Target; }
    }

    internal class EditControl : Carrier
    {
        private readonly TextBox box;
        private readonly bool number;
        private readonly Dictionary<string, object> props = new Dictionary<string, object>();
        private object sink;
        private Type events;

        internal EditControl(Guid clsid, Control host, Font font) : base(new TextBox())
        {
            box = (TextBox)Target;
            number = clsid == typeof(EditLib.fpCurrencyClass).GUID || clsid == typeof(EditLib.fpDoubleSingleClass).GUID
                || clsid == typeof(EditLib.fpLongIntegerClass).GUID;
            props["Font"] = Wrap(font);
            box.Font = font;
            box.Dock = DockStyle.Fill;
            box.KeyPress += (s, e) =>
            {
                object[] a = { (short)e.KeyChar };
                Raise("KeyPress", a);
                if ((short)a[0] == 0) e.Handled = true; else e.KeyChar = (char)(short)a[0];
            };
            box.KeyDown += (s, e) => Raise("KeyDown", new object[] { (short)e.KeyCode, Shift(e) });
            box.KeyUp += (s, e) => Raise("KeyUp", new object[] { (short)e.KeyCode, Shift(e) });
            box.TextChanged += (s, e) => Raise("Change", new object[0]);
            box.MouseClick += (s, e) => Raise("Click", new object[] { Button(e) });
            box.MouseDoubleClick += (s, e) => Raise("DblClick", new object[] { Button(e) });
            host.Controls.Add(box);
        }

        internal void Connect(object sink, Type events)
        {
            this.sink = sink;
            this.events = events;
        }

        internal void Focus() { box.Focus(); }

        private void Raise(string name, object[] args)
        {
            if (sink == null) return;
            try { events.GetMethod(name).Invoke(sink, args); }
            catch (TargetInvocationException e) { ExceptionDispatchInfo.Capture(e.InnerException).Throw(); }
        }

        private static short Shift(KeyEventArgs e) { return (short)((e.Shift ? 1 : 0) | (e.Control ? 2 : 0) | (e.Alt ? 4 : 0)); }

        private static short Button(MouseEventArgs e)
        {
            return (short)(e.Button == MouseButtons.Left ? 1 : e.Button == MouseButtons.Right ? 2 : e.Button == MouseButtons.Middle ? 4 : 0);
        }

        // The number the text holds, grouping and currency sign left out.
        private bool Number(out double d) { return double.TryParse(box.Text, NumberStyles.Any, CultureInfo.CurrentCulture, out d); }

        public override IMessage Invoke(IMessage msg)
        {
            var call = (IMethodCallMessage)msg;
            string name = call.MethodName, key = name.Substring(4);
            object[] a = call.InArgs;
            object ret = null;
            double d;
            // Property names not handled in Get and Set below only hold what was last set, or give
            // "", zero or null if nothing was set. Interface methods other than DoubleValue do
            // nothing here and return null, whereas the OCX carries them out.
            if (name.StartsWith("get_")) ret = Get(a.Length > 0 ? key + a[0] : key, ((MethodInfo)call.MethodBase).ReturnType);
            else if (name.StartsWith("set_") || name.StartsWith("let_")) Set(a.Length > 1 ? key + a[0] : key, a[a.Length - 1]);
            else if (name == "DoubleValue") ret = Number(out d) ? d : 0.0;
            return new ReturnMessage(ret, null, 0, call.LogicalCallContext, call);
        }

        private object Get(string key, Type type)
        {
            double d;
            switch (key)
            {
                case "Text": return box.Text;
                case "SelStart": return box.SelectionStart;
                case "SelLength": return box.SelectionLength;
                case "Enabled": return box.Enabled;
                case "Value":
                    if (type != typeof(string)) break;
                    if (!number) return box.Text;
                    return Number(out d) ? d.ToString(CultureInfo.InvariantCulture) : "";
            }
            object v;
            if (props.TryGetValue(key, out v)) return v;
            return type == typeof(string) ? "" : type.IsValueType ? Activator.CreateInstance(type) : null;
        }

        private void Set(string key, object v)
        {
            switch (key)
            {
                case "Text": box.Text = (string)v; return;
                case "Value": if (!(v is string)) break; box.Text = (string)v; return;
                case "SelStart": box.SelectionStart = (int)v; return;
                case "SelLength": box.SelectionLength = (int)v; return;
                case "Enabled": box.Enabled = (bool)v; return;
                case "Font": box.Font = (Font)Unwrap(v); break;
            }
            props[key] = v;
        }
    }
}
