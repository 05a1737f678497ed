namespace ADVDAUDIOLib
{
	//
	// Summary:
	//     Pour les .NET développeurs, ce type n'existe pas dans le fichier de définition
	//     de type COM, mais le nécessite pour gérer les événements sur un objet qui est
	//     exposé sous le type d'origine COM 'DADVDAUDIO Control 1.0 Type Library'. Pour
	//     utiliser un événement, ajoutez un gestionnaire pour le délégué approprié dans
	//     votre classe, puis attachez le gestionnaire à l'objet instance COM en utilisant
	//     les instructions du langage .NET développeurs.
	//
	// Returns:
	//     Absent.
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DADVDAUDIOEvents_EncodeFileEndEventHandler([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string encodefile);
	
	//
	// Summary:
	//     Pour les .NET développeurs, ce type n'existe pas dans le fichier de définition
	//     de type COM, mais le nécessite pour gérer les événements sur un objet qui est
	//     exposé sous le type d'origine COM 'DADVDAUDIO Control 1.0 Type Library'. Pour
	//     utiliser un événement, ajoutez un gestionnaire pour le délégué approprié dans
	//     votre classe, puis attachez le gestionnaire à l'objet instance COM en utilisant
	//     les instructions du langage .NET développeurs.
	//
	// Returns:
	//     Absent.
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DADVDAUDIOEvents_ErrorMessageEventHandler([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string msg);
	
	//
	// Summary:
	//     Pour les .NET développeurs, ce type n'existe pas dans le fichier de définition
	//     de type COM, mais le nécessite pour gérer les événements sur un objet qui est
	//     exposé sous le type d'origine COM 'DADVDAUDIO Control 1.0 Type Library'. Pour
	//     utiliser un événement, ajoutez un gestionnaire pour le délégué approprié dans
	//     votre classe, puis attachez le gestionnaire à l'objet instance COM en utilisant
	//     les instructions du langage .NET développeurs.
	//
	// Returns:
	//     Absent.
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DADVDAUDIOEvents_PlayCurTimeEventHandler(double time);
	
	//
	// Summary:
	//     Pour les .NET développeurs, ce type n'existe pas dans le fichier de définition
	//     de type COM, mais le nécessite pour gérer les événements sur un objet qui est
	//     exposé sous le type d'origine COM 'DADVDAUDIO Control 1.0 Type Library'. Pour
	//     utiliser un événement, ajoutez un gestionnaire pour le délégué approprié dans
	//     votre classe, puis attachez le gestionnaire à l'objet instance COM en utilisant
	//     les instructions du langage .NET développeurs.
	//
	// Returns:
	//     Absent.
	[global::System.Runtime.InteropServices.ComVisible(false)]
	public delegate void _DADVDAUDIOEvents_RefreshDVDEventHandler([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string title, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, double starttime, double endtime);
	
	/// <summary>
	/// Dispatch interface of the control, with the WMV methods that the program calls. Like the
	/// event interface, it is routed by DispId.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("970D739A-7811-4BAD-A34C-FD05E16C6ADC")]
	[global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface _DADVDAUDIO {
		[global::System.Runtime.InteropServices.DispIdAttribute(1)]
		bool SetWMVProFile(
			[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] 
			string profile);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(2)]
		short GetWMVAudioCoderCount();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(3)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		string GetWMVAudioCoderName(
			short index);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(4)]
		void SetWMVVideoSize(
			short width, 
			short height);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(5)]
		void SetWMVAudioIndex(
			short index);
	}
	
	/// <summary>
	/// Outgoing dispatch (event source) interface of the control. Because it is IDispatch-only,
	/// calls are routed by DispId, not by the order of the methods, so each DispId must keep
	/// matching the control's type library. Renaming a method is harmless, but changing a number
	/// silently detaches that event.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("23E62D30-6BA2-4F02-A284-85A2C659713D")]
	[global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	public interface _DADVDAUDIOEvents {
		/// <summary>
		/// Raised with the title and file name as BSTRs marshalled to string, plus start and end
		/// times as doubles. The parameter order must match the delegate of the same name, because
		/// the event adapter forwards the arguments positionally.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(1)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void RefreshDVD(
			[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] 
			string title, 
			[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] 
			string filename, 
			double starttime, 
			double endtime);
		
		/// <summary>
		/// Reports the current playback position as a double in the same units as the start and end
		/// times of RefreshDVD. It may fire often, so handlers should return quickly.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(2)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void PlayCurTime(
			double time);
		
		/// <summary>
		/// Carries the control's error text as a BSTR. A null BSTR arrives as a null string, so
		/// handlers should not assume a non-null message.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(3)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ErrorMessage(
			[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] 
			string msg);
		
		/// <summary>
		/// Signals that encoding has finished for the named file. PreserveSig means no HRESULT is
		/// translated into an exception here, and the method returns void to the control.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(4)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void EncodeFileEnd(
			[global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] 
			string encodefile);
	}
}
