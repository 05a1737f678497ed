/*
 * Wraps an ActiveX recorder object in a plain Windows Forms control. The constructor creates the
 * COM object by its ProgId, finds the connection point for the event interface, and subscribes a
 * multicaster built with this control to it. The multicaster can then call the internal RaiseOn
 * methods, which forward each COM event to one of four public events. The SetWMV and GetWMV
 * members pass calls straight through to the COM object, and each event's data is carried in a
 * small class with public fields.
 */
using System.Windows.Forms;
using System.Windows.Forms.Design;
namespace AxADVDAUDIOLib {
    /// <summary>
    /// Carries the arguments of RefreshDVD: a title, a file name, and start and end times, stored
    /// exactly as they are passed in.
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
	/// Carries the single time value of PlayCurTime.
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
	/// <summary>
	/// Carries the one string that EncodeFileEnd delivers.
	/// </summary>
	public class _DADVDAUDIOEvents_EncodeFileEndEvent {
		public string encodefile;

		public _DADVDAUDIOEvents_EncodeFileEndEvent(string encodefile){
			this.encodefile = encodefile;
		}
	}


	/// <summary>
	/// All four delegates take a sender plus one of the event classes above.
	/// </summary>
	public delegate void _DADVDAUDIOEvents_EncodeFileEndEventHandler(object sender, _DADVDAUDIOEvents_EncodeFileEndEvent e);


	public delegate void _DADVDAUDIOEvents_ErrorMessageEventHandler(object sender, _DADVDAUDIOEvents_ErrorMessageEvent e);


	public delegate void _DADVDAUDIOEvents_PlayCurTimeEventHandler(object sender, _DADVDAUDIOEvents_PlayCurTimeEvent e);


	public delegate void _DADVDAUDIOEvents_RefreshDVDEventHandler(object sender, _DADVDAUDIOEvents_RefreshDVDEvent e);

	/// <summary>
	/// The recorder control as a form places it. Mono's AxHost can host nothing, so this is a plain
	/// Control that gets the control by its ProgId and advises a multicaster on its events.
	/// </summary>
	public class AxADVDAUDIO : Control {
		private ADVDAUDIOLib._DADVDAUDIO ocx;
		private AxADVDAUDIOEventMulticaster eventMulticaster;

		public AxADVDAUDIO(){
			this.ocx = Microsoft.VisualBasic.Interaction.CreateObject("ADVDAUDIO.ADVDAUDIOCtrl.1") as ADVDAUDIOLib._DADVDAUDIO;
			this.eventMulticaster = new AxADVDAUDIOEventMulticaster(this);
			// The event interface's GUID picks the connection point, and FindConnectionPoint takes
			// it by reference.
			System.Guid iid = typeof(ADVDAUDIOLib._DADVDAUDIOEvents).GUID;
			System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
			((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)this.ocx).FindConnectionPoint(ref iid, out connectionPoint);
			// Advise hands back a cookie that identifies this subscription.
			int cookie;
			connectionPoint.Advise(this.eventMulticaster, out cookie);
		}

		public event _DADVDAUDIOEvents_RefreshDVDEventHandler RefreshDVD;
		public event _DADVDAUDIOEvents_PlayCurTimeEventHandler PlayCurTime;
		public event _DADVDAUDIOEvents_ErrorMessageEventHandler ErrorMessage;
		public event _DADVDAUDIOEvents_EncodeFileEndEventHandler EncodeFileEnd;

		/// <summary>
		/// Each wrapper passes its arguments to the COM object unchanged and returns whatever that
		/// object returns.
		/// </summary>
		public virtual bool SetWMVProFile(string profile){
			return this.ocx.SetWMVProFile(profile);
		}

		public virtual short GetWMVAudioCoderCount(){
			return this.ocx.GetWMVAudioCoderCount();
		}

		public virtual string GetWMVAudioCoderName(short index){
			return this.ocx.GetWMVAudioCoderName(index);
		}

		public virtual void SetWMVVideoSize(short width, short height){
			this.ocx.SetWMVVideoSize(width, height);
		}

		public virtual void SetWMVAudioIndex(short index){
			this.ocx.SetWMVAudioIndex(index);
		}

		/// <summary>
		/// An event with no subscribers is null, so these methods check it first rather than invoke
		/// it and throw; the sender is passed on as received.
		/// </summary>
		internal void RaiseOnRefreshDVD(object sender, _DADVDAUDIOEvents_RefreshDVDEvent e){
			if (this.RefreshDVD != null) this.RefreshDVD(sender, e);
		}

		internal void RaiseOnPlayCurTime(object sender, _DADVDAUDIOEvents_PlayCurTimeEvent e){
			if (this.PlayCurTime != null) this.PlayCurTime(sender, e);
		}

		internal void RaiseOnErrorMessage(object sender, _DADVDAUDIOEvents_ErrorMessageEvent e){
			if (this.ErrorMessage != null) this.ErrorMessage(sender, e);
		}

		internal void RaiseOnEncodeFileEnd(object sender, _DADVDAUDIOEvents_EncodeFileEndEvent e){
			if (this.EncodeFileEnd != null) this.EncodeFileEnd(sender, e);
		}
	}
}
