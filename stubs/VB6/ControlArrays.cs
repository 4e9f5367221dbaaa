// Stands in for the VB6 control arrays of Microsoft.VisualBasic.Compatibility (BaseControlArray, BaseOcxArray and the typed arrays the programs use).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public abstract class BaseControlArray : Component, ISupportInitialize
    {
        readonly SortedList<short, object> items = new SortedList<short, object>();
        readonly Dictionary<object, short> indexes = new Dictionary<object, short>();
        readonly HashSet<object> hooked = new HashSet<object>();
        bool initializing;

        protected BaseControlArray() { }
        protected BaseControlArray(IContainer container) { if (container != null) container.Add(this); }

        protected abstract Type GetControlInstanceType();
        // Wires the events of one element to the array's events.
        protected virtual void HookUpControlEvents(object o) { }

        protected bool BaseCanExtend(object target) { return GetControlInstanceType().IsInstanceOfType(target); }

        protected void BaseSetIndex(object o, short index, bool fIsReset = false)
        {
            short old;
            if (indexes.TryGetValue(o, out old)) items.Remove(old);
            items[index] = o;
            indexes[o] = index;
            if (!initializing) Hook(o);
        }

        protected short BaseGetIndex(object o)
        {
            short i;
            if (o != null && indexes.TryGetValue(o, out i)) return i;
            return -1;
        }

        protected object BaseGetItem(short index)
        {
            object o;
            if (items.TryGetValue(index, out o)) return o;
            throw new IndexOutOfRangeException("Control array element " + index + " doesn't exist.");
        }

        protected bool BaseShouldSerializeIndex(object o) { return indexes.ContainsKey(o); }

        protected void BaseResetIndex(object o)
        {
            short i;
            if (indexes.TryGetValue(o, out i)) { indexes.Remove(o); items.Remove(i); }
        }

        void Hook(object o)
        {
            if (hooked.Add(o)) HookUpControlEvents(o);
        }

        public IEnumerator GetEnumerator() { return items.Values.GetEnumerator(); }

        void ISupportInitialize.BeginInit() { initializing = true; }
        void ISupportInitialize.EndInit()
        {
            initializing = false;
            foreach (object o in new List<object>(items.Values)) Hook(o);
        }
    }

    public abstract class BaseOcxArray : BaseControlArray
    {
        protected BaseOcxArray() { }
        protected BaseOcxArray(IContainer container) : base(container) { }
    }

    [ProvideProperty("Index", typeof(Button))]
    public class ButtonArray : BaseControlArray, IExtenderProvider
    {
        public ButtonArray(IContainer container) : base(container) { }
        public event EventHandler Click;
        public event KeyEventHandler KeyDown, KeyUp;
        public event MouseEventHandler MouseDown, MouseUp;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(Button o) { return BaseGetIndex(o); }
        public void SetIndex(Button o, short index) { BaseSetIndex(o, index); }
        public Button this[short index] { get { return (Button)BaseGetItem(index); } }
        public Button GetItem(short index) { return this[index]; }
        protected override Type GetControlInstanceType() { return typeof(Button); }
        protected override void HookUpControlEvents(object o)
        {
            var c = (Button)o;
            c.Click += (s, e) => Click?.Invoke(s, e);
            c.KeyDown += (s, e) => KeyDown?.Invoke(s, e);
            c.KeyUp += (s, e) => KeyUp?.Invoke(s, e);
            c.MouseDown += (s, e) => MouseDown?.Invoke(s, e);
            c.MouseUp += (s, e) => MouseUp?.Invoke(s, e);
        }
    }

    [ProvideProperty("Index", typeof(Label))]
    public class LabelArray : BaseControlArray, IExtenderProvider
    {
        public LabelArray(IContainer container) : base(container) { }
        public event EventHandler Click;
        public event MouseEventHandler MouseMove;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(Label o) { return BaseGetIndex(o); }
        public void SetIndex(Label o, short index) { BaseSetIndex(o, index); }
        public Label this[short index] { get { return (Label)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(Label); }
        protected override void HookUpControlEvents(object o)
        {
            var c = (Label)o;
            c.Click += (s, e) => Click?.Invoke(s, e);
            c.MouseMove += (s, e) => MouseMove?.Invoke(s, e);
        }
    }

    [ProvideProperty("Index", typeof(TextBox))]
    public class TextBoxArray : BaseControlArray, IExtenderProvider
    {
        public TextBoxArray(IContainer container) : base(container) { }
        public event EventHandler TextChanged, Leave;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(TextBox o) { return BaseGetIndex(o); }
        public void SetIndex(TextBox o, short index) { BaseSetIndex(o, index); }
        public TextBox this[short index] { get { return (TextBox)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(TextBox); }
        protected override void HookUpControlEvents(object o)
        {
            var c = (TextBox)o;
            c.TextChanged += (s, e) => TextChanged?.Invoke(s, e);
            c.Leave += (s, e) => Leave?.Invoke(s, e);
        }
    }

    [ProvideProperty("Index", typeof(RadioButton))]
    public class RadioButtonArray : BaseControlArray, IExtenderProvider
    {
        public RadioButtonArray(IContainer container) : base(container) { }
        public event EventHandler CheckedChanged;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(RadioButton o) { return BaseGetIndex(o); }
        public void SetIndex(RadioButton o, short index) { BaseSetIndex(o, index); }
        public RadioButton this[short index] { get { return (RadioButton)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(RadioButton); }
        protected override void HookUpControlEvents(object o)
        {
            ((RadioButton)o).CheckedChanged += (s, e) => CheckedChanged?.Invoke(s, e);
        }
    }

    [ProvideProperty("Index", typeof(CheckBox))]
    public class CheckBoxArray : BaseControlArray, IExtenderProvider
    {
        public CheckBoxArray(IContainer container) : base(container) { }
        public event EventHandler CheckStateChanged;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(CheckBox o) { return BaseGetIndex(o); }
        public void SetIndex(CheckBox o, short index) { BaseSetIndex(o, index); }
        public CheckBox this[short index] { get { return (CheckBox)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(CheckBox); }
        protected override void HookUpControlEvents(object o)
        {
            ((CheckBox)o).CheckStateChanged += (s, e) => CheckStateChanged?.Invoke(s, e);
        }
    }

    [ProvideProperty("Index", typeof(Panel))]
    public class PanelArray : BaseControlArray, IExtenderProvider
    {
        public PanelArray(IContainer container) : base(container) { }
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(Panel o) { return BaseGetIndex(o); }
        public void SetIndex(Panel o, short index) { BaseSetIndex(o, index); }
        public Panel this[short index] { get { return (Panel)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(Panel); }
    }

    [ProvideProperty("Index", typeof(ToolStripMenuItem))]
    public class ToolStripMenuItemArray : BaseControlArray, IExtenderProvider
    {
        public ToolStripMenuItemArray(IContainer container) : base(container) { }
        public event EventHandler Click;
        public bool CanExtend(object target) { return BaseCanExtend(target); }
        public short GetIndex(ToolStripMenuItem o) { return BaseGetIndex(o); }
        public void SetIndex(ToolStripMenuItem o, short index) { BaseSetIndex(o, index); }
        public ToolStripMenuItem this[short index] { get { return (ToolStripMenuItem)BaseGetItem(index); } }
        protected override Type GetControlInstanceType() { return typeof(ToolStripMenuItem); }
        protected override void HookUpControlEvents(object o)
        {
            ((ToolStripMenuItem)o).Click += (s, e) => Click?.Invoke(s, e);
        }
    }
}
