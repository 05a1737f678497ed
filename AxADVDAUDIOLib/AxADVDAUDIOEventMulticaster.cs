/*
 * Receives the COM control's event callbacks and turns each into a .NET event on the owning
 * AxADVDAUDIO wrapper. Each method packs its arguments into an event-args object and passes it to
 * the matching Raise method, with the wrapper as sender.
 */
namespace AxADVDAUDIOLib
{
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Windows.Forms;

    /// <summary>
    /// No class interface is generated for COM, so COM sees this object only through the event
    /// interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxADVDAUDIOEventMulticaster : ADVDAUDIOLib._DADVDAUDIOEvents
    {
        /// <summary>
        /// Every callback forwards to this wrapper, so it must be non-null before any event
        /// arrives.
        /// </summary>
        private AxADVDAUDIO parent;

        public AxADVDAUDIOEventMulticaster(AxADVDAUDIO parent)
        {
            this.parent = parent;
        }

        public virtual void RefreshDVD(string title, string filename, double starttime, double endtime)
        {
            _DADVDAUDIOEvents_RefreshDVDEvent e = new _DADVDAUDIOEvents_RefreshDVDEvent(title, filename, starttime, endtime);
            this.parent.RaiseOnRefreshDVD(this.parent, e);
        }

        public virtual void PlayCurTime(double time)
        {
            _DADVDAUDIOEvents_PlayCurTimeEvent e = new _DADVDAUDIOEvents_PlayCurTimeEvent(time);
            this.parent.RaiseOnPlayCurTime(this.parent, e);
        }

        public virtual void ErrorMessage(string msg)
        {
            _DADVDAUDIOEvents_ErrorMessageEvent e = new _DADVDAUDIOEvents_ErrorMessageEvent(msg);
            this.parent.RaiseOnErrorMessage(this.parent, e);
        }

        public virtual void EncodeFileEnd(string encodefile)
        {
            _DADVDAUDIOEvents_EncodeFileEndEvent e = new _DADVDAUDIOEvents_EncodeFileEndEvent(encodefile);
            this.parent.RaiseOnEncodeFileEnd(this.parent, e);
        }
    }
}
