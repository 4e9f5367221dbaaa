namespace AxGraphLib {
    using System;

    public class _DGraphEvents_KeyDownEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DGraphEvents_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DGraphEvents_KeyDownEventHandler(object sender, _DGraphEvents_KeyDownEvent e);

    public class _DGraphEvents_KeyPressEvent {
        
        public short keyAscii;
        
        public _DGraphEvents_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DGraphEvents_KeyPressEventHandler(object sender, _DGraphEvents_KeyPressEvent e);

    public class _DGraphEvents_KeyUpEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _DGraphEvents_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DGraphEvents_KeyUpEventHandler(object sender, _DGraphEvents_KeyUpEvent e);

    public class _DGraphEvents_MouseDownEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGraphEvents_MouseDownEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DGraphEvents_MouseDownEventHandler(object sender, _DGraphEvents_MouseDownEvent e);

    public class _DGraphEvents_MouseMoveEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGraphEvents_MouseMoveEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DGraphEvents_MouseMoveEventHandler(object sender, _DGraphEvents_MouseMoveEvent e);

    public class _DGraphEvents_MouseUpEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DGraphEvents_MouseUpEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DGraphEvents_MouseUpEventHandler(object sender, _DGraphEvents_MouseUpEvent e);

    /// <summary>The event sink of the graph control: hands each event to the wrapper's Raise method.</summary>
    public class AxGraphEventMulticaster : GraphLib._DGraphEvents {
        
        private AxGraph parent;
        
        public AxGraphEventMulticaster(AxGraph parent) {
            this.parent = parent;
        }
        
        public virtual void Click() {
            this.parent.RaiseOnClickEvent(this.parent, EventArgs.Empty);
        }
        
        public virtual void DblClick() {
            this.parent.RaiseOnDblClick(this.parent, EventArgs.Empty);
        }

        
        public virtual void KeyDown(ref short keyCode, short shift) {
            _DGraphEvents_KeyDownEvent e = new _DGraphEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            keyCode = e.keyCode;
        }

        
        public virtual void KeyPress(ref short keyAscii) {
            _DGraphEvents_KeyPressEvent e = new _DGraphEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            keyAscii = e.keyAscii;
        }

        
        public virtual void KeyUp(ref short keyCode, short shift) {
            _DGraphEvents_KeyUpEvent e = new _DGraphEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
        }

        
        public virtual void MouseDown(short button, short shift, int x, int y) {
            _DGraphEvents_MouseDownEvent e = new _DGraphEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
        }

        
        public virtual void MouseMove(short button, short shift, int x, int y) {
            _DGraphEvents_MouseMoveEvent e = new _DGraphEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
        }

        
        public virtual void MouseUp(short button, short shift, int x, int y) {
            _DGraphEvents_MouseUpEvent e = new _DGraphEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
        }

    }
}
