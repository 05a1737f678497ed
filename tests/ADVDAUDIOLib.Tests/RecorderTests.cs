/*
 * Tests drive the wrapper and the event provider against the ADVDAUDIO control that CreateObject
 * makes from its ProgId. Profile loading is checked with a written temp file and with a path that
 * does not exist; the failed load should raise ErrorMessage back through the wrapper. One test
 * calls a multicaster directly to see that event values and the sender reach the wrapper's
 * handlers. The last test checks that removing one provider handler unadvises only the sink that
 * holds it.
 */
using System;
using System.Collections.Generic;
using System.IO;
using AxADVDAUDIOLib;
using Xunit;

namespace ADVDAUDIOLib.Tests
{
    public class RecorderTests
    {
        /// <summary>
        /// A fresh GUID file name in the temp folder, so the file is expected not to exist; xUnit
        /// builds a new class instance for each test, so each test gets its own name.
        /// </summary>
        private readonly string missingProfile = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".prx");

        [Fact]
        public void WrapperReturnsTheAudioCodersOfAProfile()
        {
            // GetTempFileName creates an empty file, which is then overwritten with two
            // streamconfig elements whose majortype matches the audio type the control filters on,
            // so both names are kept in document order.
            string profile = Path.GetTempFileName();
            File.WriteAllText(profile,
                "<profile><streamconfig majortype=\"{73647561-0000-0010-8000-00AA00389B71}\" streamname=\"Coder A\" />" +
                "<streamconfig majortype=\"{73647561-0000-0010-8000-00AA00389B71}\" streamname=\"Coder B\" /></profile>");
            AxADVDAUDIO recorder = new AxADVDAUDIO();

            Assert.True(recorder.SetWMVProFile(profile));
            Assert.Equal(2, recorder.GetWMVAudioCoderCount());
            Assert.Equal("Coder A", recorder.GetWMVAudioCoderName(0));
            Assert.Equal("Coder B", recorder.GetWMVAudioCoderName(1));
        }

        [Fact]
        public void MissingProfileReturnsFalseAndRaisesErrorMessageOnTheWrapper()
        {
            AxADVDAUDIO recorder = new AxADVDAUDIO();
            object sender = null;
            string message = null;
            // The wrapper advised its multicaster in its constructor, so an ErrorMessage the
            // control sends during SetWMVProFile is expected to arrive here with the wrapper as
            // sender.
            recorder.ErrorMessage += (s, e) => { sender = s; message = e.msg; };

            // Opening a missing file throws FileNotFoundException, an IOException, so the control
            // catches it, sends ErrorMessage with the path in the text and returns false.
            Assert.False(recorder.SetWMVProFile(missingProfile));
            Assert.Same(recorder, sender);
            Assert.Contains(missingProfile, message);
        }

        [Fact]
        public void MulticasterEventsArriveOnTheWrapperWithTheirValues()
        {
            AxADVDAUDIO recorder = new AxADVDAUDIO();
            List<object> senders = new List<object>();
            _DADVDAUDIOEvents_RefreshDVDEvent refreshed = null;
            double time = 0;
            string encoded = null;
            recorder.RefreshDVD += (s, e) => { senders.Add(s); refreshed = e; };
            recorder.PlayCurTime += (s, e) => { senders.Add(s); time = e.time; };
            recorder.EncodeFileEnd += (s, e) => { senders.Add(s); encoded = e.encodefile; };
            // A second multicaster on the same wrapper, called directly as the control would call
            // it; each handler should get the arguments unchanged and the recorder as sender.
            AxADVDAUDIOEventMulticaster multicaster = new AxADVDAUDIOEventMulticaster(recorder);

            multicaster.RefreshDVD("Track 1", "track1.wav", 1.5, 62.25);
            multicaster.PlayCurTime(12.5);
            multicaster.EncodeFileEnd("track1.wmv");

            // Senders are recorded in call order: RefreshDVD, PlayCurTime, then EncodeFileEnd.
            Assert.Equal(new object[] { recorder, recorder, recorder }, senders);
            Assert.Equal("Track 1", refreshed.title);
            Assert.Equal("track1.wav", refreshed.filename);
            Assert.Equal(1.5, refreshed.starttime);
            Assert.Equal(62.25, refreshed.endtime);
            Assert.Equal(12.5, time);
            Assert.Equal("track1.wmv", encoded);
        }

        [Fact]
        public void ProviderHandlerGetsTheControlsEventsUntilRemoved()
        {
            object control = Microsoft.VisualBasic.Interaction.CreateObject("ADVDAUDIO.ADVDAUDIOCtrl.1");
            _DADVDAUDIOEvents_EventProvider provider = new _DADVDAUDIOEvents_EventProvider(control);
            List<string> removedGot = new List<string>(), keptGot = new List<string>();
            // Method groups on two different lists give two unequal delegates, so the provider's
            // remove comparison can match only the sink holding removed.
            _DADVDAUDIOEvents_ErrorMessageEventHandler removed = removedGot.Add, kept = keptGot.Add;
            // Each += creates and advises its own sink, so this control hands out cookies 1 and 2.
            provider.ErrorMessage += removed;
            provider.ErrorMessage += kept;

            ((_DADVDAUDIO)control).SetWMVProFile(missingProfile);
            // Unadvises only the sink whose delegate equals removed, so the second failed load
            // reaches kept alone: removedGot ends with one message, keptGot with two.
            provider.ErrorMessage -= removed;
            ((_DADVDAUDIO)control).SetWMVProFile(missingProfile);

            Assert.Single(removedGot);
            Assert.Contains(missingProfile, removedGot[0]);
            Assert.Equal(2, keptGot.Count);
        }
    }
}
