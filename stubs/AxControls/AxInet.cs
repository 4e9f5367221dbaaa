// Stands in for the Internet transfer ActiveX control (AxInetCtlsObjects.AxInet) and the animation control (AxMSComCtl2.AxAnimation): the program only places them on its form.
using Stubs.ActiveX;

namespace AxInetCtlsObjects
{
    public class AxInet : AxHostStandIn
    {
        public AxInet() : base(null)
        {
            Visible = false;
        }
    }
}

namespace AxMSComCtl2
{
    public class AxAnimation : AxHostStandIn
    {
        public AxAnimation() : base(null)
        {
        }
    }
}
