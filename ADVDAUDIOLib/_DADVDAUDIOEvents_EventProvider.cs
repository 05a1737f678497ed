/*
 * Bridges connection-point events from a control to .NET delegates. The provider looks up the
 * control's connection point for the _DADVDAUDIOEvents interface once, in its constructor. Each
 * time a handler is added, it builds a sink holding that one delegate, advises it and keeps it in
 * a list along with the returned cookie. The control calls the sink's methods, which forward to
 * the stored delegate. Removing a handler finds the first sink holding it, unadvises it by its
 * cookie and drops it from the list.
 */
namespace ADVDAUDIOLib
{

   [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
   [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
   public sealed class _DADVDAUDIOEvents_SinkHelper : _DADVDAUDIOEvents
   {

       /// <summary>
       /// Each sink the provider builds sets just one of these four delegates, so it answers one
       /// event and ignores calls for the other three.
       /// </summary>
       public _DADVDAUDIOEvents_RefreshDVDEventHandler m_RefreshDVDDelegate;

       public _DADVDAUDIOEvents_PlayCurTimeEventHandler m_PlayCurTimeDelegate;

       public _DADVDAUDIOEvents_ErrorMessageEventHandler m_ErrorMessageDelegate;

       public _DADVDAUDIOEvents_EncodeFileEndEventHandler m_EncodeFileEndDelegate;

       /// <summary>
       /// Written by the connection point's Advise, and later passed to Unadvise to detach this
       /// sink.
       /// </summary>
       public int m_dwCookie; // = 0

       /// <summary>
       /// Passes the four values on unchanged, and does nothing when this sink was made for a
       /// different event.
       /// </summary>
       public void RefreshDVD(string title, string filename, double starttime, double endtime)
       {
           if( m_RefreshDVDDelegate != null ) {

               m_RefreshDVDDelegate(title, filename, starttime, endtime); return; 

           }
       }

       public void PlayCurTime(double time)
       {
           if( m_PlayCurTimeDelegate != null ) {

               m_PlayCurTimeDelegate(time); return; 

           }
       }

       public void ErrorMessage(string message)
       {
           if( m_ErrorMessageDelegate != null ) {

               m_ErrorMessageDelegate(message); return; 

           }
       }

       public void EncodeFileEnd(string fileName)
       {
           if( m_EncodeFileEndDelegate != null ) {

               m_EncodeFileEndDelegate(fileName); return; 

           }
       }

       internal _DADVDAUDIOEvents_SinkHelper()
       {
           m_dwCookie = 0;
           m_RefreshDVDDelegate = null;
           m_PlayCurTimeDelegate = null;
           m_ErrorMessageDelegate = null;
           m_EncodeFileEndDelegate = null;
       }

   }

   /// <summary>
   /// Attaches handlers to a control's events: each added handler gets its own sink, advised on the
   /// control's _DADVDAUDIOEvents connection point, and removing the handler unadvises that sink.
   /// </summary>
   public sealed class _DADVDAUDIOEvents_EventProvider
   {

       private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

       private System.Collections.Generic.List<_DADVDAUDIOEvents_SinkHelper> m_aEventSinkHelpers = new System.Collections.Generic.List<_DADVDAUDIOEvents_SinkHelper>();

       public _DADVDAUDIOEvents_EventProvider(object control)
       {
           // The interface's GUID selects which connection point to look up. The cast throws if
           // the control is not an IConnectionPointContainer.
           System.Guid iid = typeof(_DADVDAUDIOEvents).GUID;
           ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)control).FindConnectionPoint(ref iid, out m_ConnectionPoint);
       }

       private void Advise(_DADVDAUDIOEvents_SinkHelper sink)
       {
           // Advise runs before the sink is listed, so a failed Advise leaves no entry behind. The
           // cookie goes straight into the sink's field.
           m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
           m_aEventSinkHelpers.Add(sink);
       }

       private void Unadvise(System.Predicate<_DADVDAUDIOEvents_SinkHelper> holdsHandler)
       {
           // Find returns only the first match, so a handler added twice needs two removals. A
           // handler that was never added is ignored.
           _DADVDAUDIOEvents_SinkHelper sink = m_aEventSinkHelpers.Find(holdsHandler);
           if( sink != null ) {
               // Unadvise runs before Remove, so if it throws, the sink stays listed with its
               // cookie.
               m_ConnectionPoint.Unadvise(sink.m_dwCookie);
               m_aEventSinkHelpers.Remove(sink);
           }
       }

       public event _DADVDAUDIOEvents_RefreshDVDEventHandler RefreshDVD
       {
           // Every add makes a fresh sink, so adding two handlers gives two sinks, two advisements
           // and two cookies.
           add { Advise(new _DADVDAUDIOEvents_SinkHelper { m_RefreshDVDDelegate = value }); }
           remove { Unadvise(sink => sink.m_RefreshDVDDelegate == value); }
       }

       public event _DADVDAUDIOEvents_PlayCurTimeEventHandler PlayCurTime
       {
           add { Advise(new _DADVDAUDIOEvents_SinkHelper { m_PlayCurTimeDelegate = value }); }
           remove { Unadvise(sink => sink.m_PlayCurTimeDelegate == value); }
       }

       public event _DADVDAUDIOEvents_ErrorMessageEventHandler ErrorMessage
       {
           add { Advise(new _DADVDAUDIOEvents_SinkHelper { m_ErrorMessageDelegate = value }); }
           remove { Unadvise(sink => sink.m_ErrorMessageDelegate == value); }
       }

       public event _DADVDAUDIOEvents_EncodeFileEndEventHandler EncodeFileEnd
       {
           add { Advise(new _DADVDAUDIOEvents_SinkHelper { m_EncodeFileEndDelegate = value }); }
           // Delegates compare by target and method, so a separately built but equal delegate also
           // removes the handler.
           remove { Unadvise(sink => sink.m_EncodeFileEndDelegate == value); }
       }

   }

}
