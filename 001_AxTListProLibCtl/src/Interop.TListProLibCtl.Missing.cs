using System;

namespace AxTListProLibCtl
{
    public class _DTList4Events_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DTList4Events_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DTList4Events_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DTList4Events_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DTList4Events_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DTList4Events_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DTList4Events_OLEDragDropEvent
    {
        public TListProLibCtl.TListDataObject data;
        public int effect;
        public short button;
        public short shift;
        public double x;
        public double y;
        public _DTList4Events_OLEDragDropEvent(TListProLibCtl.TListDataObject data, int effect, short button, short shift, double x, double y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DTList4Events_OLEDragOverEvent
    {
        public TListProLibCtl.TListDataObject data;
        public int effect;
        public short button;
        public short shift;
        public double x;
        public double y;
        public short state;
        public _DTList4Events_OLEDragOverEvent(TListProLibCtl.TListDataObject data, int effect, short button, short shift, double x, double y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

}
