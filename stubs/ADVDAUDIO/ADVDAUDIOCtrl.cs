// Stand-in for the ADVDAUDIO ActiveX control (a DVD drive and Windows Media codecs behind it),
// which cannot be had here. CreateObject("ADVDAUDIO.ADVDAUDIOCtrl.1") makes this class through its
// ProgId. It reads a Windows Media profile's audio coders, prints what the program sets, and sends
// ErrorMessage to the sinks advised on its connection point when a profile doesn't load.
namespace ADVDAUDIO
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Xml;

    [ProgId("ADVDAUDIO.ADVDAUDIOCtrl.1")]
    public class ADVDAUDIOCtrl : ADVDAUDIOLib._DADVDAUDIO, IConnectionPointContainer, IConnectionPoint
    {
        private const string AudioMajorType = "{73647561-0000-0010-8000-00AA00389B71}";

        private List<string> audioCoders = new List<string>();
        private Dictionary<int, ADVDAUDIOLib._DADVDAUDIOEvents> sinks = new Dictionary<int, ADVDAUDIOLib._DADVDAUDIOEvents>();
        private int lastCookie;
        private short videoWidth, videoHeight, audioIndex;

        public bool SetWMVProFile(string profile)
        {
            List<string> coders = new List<string>();
            try
            {
                XmlDocument document = new XmlDocument();
                using (FileStream stream = File.OpenRead(profile))
                    document.Load(stream);
                foreach (XmlElement streamConfig in document.SelectNodes("/profile/streamconfig"))
                    if (string.Equals(streamConfig.GetAttribute("majortype"), AudioMajorType, StringComparison.OrdinalIgnoreCase))
                        coders.Add(streamConfig.GetAttribute("streamname"));
            }
            catch (Exception e) when (e is IOException || e is UnauthorizedAccessException || e is XmlException)
            {
                foreach (ADVDAUDIOLib._DADVDAUDIOEvents sink in new List<ADVDAUDIOLib._DADVDAUDIOEvents>(sinks.Values))
                    sink.ErrorMessage("Cannot load the WMV profile " + profile + ": " + e.Message);
                return false;
            }
            audioCoders = coders;
            return true;
        }

        public short GetWMVAudioCoderCount()
        {
            return (short)audioCoders.Count;
        }

        public string GetWMVAudioCoderName(short index)
        {
            return audioCoders[index];
        }

        public void SetWMVVideoSize(short width, short height)
        {
            videoWidth = width;
            videoHeight = height;
            Console.WriteLine("ADVDAUDIO: video size set to {0} x {1}", videoWidth, videoHeight);
        }

        public void SetWMVAudioIndex(short index)
        {
            audioIndex = index;
            if (audioIndex >= 0 && audioIndex < audioCoders.Count)
                Console.WriteLine("ADVDAUDIO: audio coder index set to {0} ({1})", audioIndex, audioCoders[audioIndex]);
            else
                Console.WriteLine("ADVDAUDIO: audio coder index set to {0}", audioIndex);
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // The requested interface id is ignored and this object is always returned, whereas
            // the IConnectionPointContainer contract reports CONNECT_E_NOCONNECTION for an
            // interface it has no connection point for.
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, (ADVDAUDIOLib._DADVDAUDIOEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            // An unknown cookie is dropped silently here, where a COM connection point fails with
            // CONNECT_E_NOCONNECTION.
            sinks.Remove(dwCookie);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotImplementedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotImplementedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotImplementedException(); }
    }
}
