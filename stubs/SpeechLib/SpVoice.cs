// Stand-in for the SAPI voice, the COM class with ProgId "SAPI.SpVoice" that the program makes with
// CreateObject("SAPI.spvoice"). There is no COM and no speech engine: speaking is a device, so the
// voice writes what it says to the trace. The run-time's CreateObject finds this class by its ProgId in
// the program's folder.
using System.Diagnostics;
using System.Runtime.InteropServices;

namespace SpeechLib
{
    [ComVisible(true)]
    [ProgId("SAPI.SpVoice")]
    public class SpVoice
    {
        private bool paused;

        /// <summary>Says the text (to the trace), unless the voice is paused; returns the stream number.</summary>
        public int Speak(string Text)
        {
            if (!paused)
                Trace.WriteLine("SAPI.SpVoice: " + Text);
            return 1;
        }

        /// <summary>Stops the voice; the program never resumes it, so later texts are not said.</summary>
        public void Pause()
        {
            paused = true;
        }
    }
}
