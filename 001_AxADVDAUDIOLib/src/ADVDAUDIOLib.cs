using System.Windows.Forms;
using System.Windows.Forms.Design;
namespace AxADVDAUDIOLib {
    /// <summary>
    /// Carries one refreshed disc track; the constructor copies its four arguments into public
    /// fields unchanged, so nothing checks that endtime is not before starttime or that title and
    /// filename are non-null.
    /// </summary>
    public class _DADVDAUDIOEvents_RefreshDVDEvent {
		public string title;
		public string filename;
		public double starttime;
		public double endtime;

		public _DADVDAUDIOEvents_RefreshDVDEvent(string title, string filename, double starttime, double endtime){
			this.title = title;
			this.filename = filename;
			this.starttime = starttime;
			this.endtime = endtime;
		}
	}
	/// <summary>
	/// Reports the playback position as a double; the value is passed through as given.
	/// </summary>
	public class _DADVDAUDIOEvents_PlayCurTimeEvent {
		public double time;

		public _DADVDAUDIOEvents_PlayCurTimeEvent(double time){
			this.time = time;
		}
	}

	public class _DADVDAUDIOEvents_ErrorMessageEvent {
		public string msg;

		public _DADVDAUDIOEvents_ErrorMessageEvent(string msg){
			this.msg = msg;
		}
	}
	public class _DADVDAUDIOEvents_EncodeFileEndEvent {
		public string encodefile;

		public _DADVDAUDIOEvents_EncodeFileEndEvent(string encodefile){
			this.encodefile = encodefile;
		}
	}


	/// <summary>
	/// Handlers receive the control as sender and the event object holding the encoded file's name.
	/// </summary>
	public delegate void _DADVDAUDIOEvents_EncodeFileEndEventHandler(object sender, _DADVDAUDIOEvents_EncodeFileEndEvent e);


	public delegate void _DADVDAUDIOEvents_ErrorMessageEventHandler(object sender, _DADVDAUDIOEvents_ErrorMessageEvent e);


	public delegate void _DADVDAUDIOEvents_PlayCurTimeEventHandler(object sender, _DADVDAUDIOEvents_PlayCurTimeEvent e);


	public delegate void _DADVDAUDIOEvents_RefreshDVDEventHandler(object sender, _DADVDAUDIOEvents_RefreshDVDEvent e);
}
