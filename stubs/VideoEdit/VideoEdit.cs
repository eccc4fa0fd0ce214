// Stand-in for the vendor's VideoEdit ActiveX control, a COM server that can't be had here.
// Microsoft.VisualBasic's CreateObject finds it by its ProgId. It keeps a timeline of clips, makes
// the video with ffmpeg, and raises the control's events on the sinks advised on its
// _DVideoEditEvents connection point. The vendor's licensing is not rebuilt: the LicenseKey it is
// given is kept and judged by nothing. Members the program never calls throw NotSupportedException.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using VIDEOEDITLib;

namespace VideoEditStandIn
{
    [ProgId("VIDEOEDITLib.VideoEdit")]
    public class VideoEdit : _DVideoEdit, IConnectionPointContainer, IConnectionPoint
    {
        private class Clip
        {
            public string File;
            public double Start;
            public double Stop;
        }

        private readonly List<Clip> timeline = new List<Clip>();
        private readonly Dictionary<int, _DVideoEditEvents> sinks = new Dictionary<int, _DVideoEditEvents>();
        private int lastCookie;

        public string LicenseKey { get; set; }

        public void InitControl()
        {
            timeline.Clear();
        }

        public bool AddVideo(string strFile, double iVideoStart, double iVideoStop, short iStretchMode)
        {
            if (!System.IO.File.Exists(strFile))
                return false;
            timeline.Add(new Clip { File = strFile, Start = iVideoStart, Stop = iVideoStop });
            return true;
        }

        public double GetTotalDuration()
        {
            return timeline.Sum(c => c.Stop - c.Start);
        }

        /// <summary>Walks the timeline, raising OnPlaying at each clip and then Complete.</summary>
        public bool Preview()
        {
            if (timeline.Count == 0)
                return false;
            double position = 0;
            foreach (Clip clip in timeline)
            {
                Raise(s => s.OnPlaying(position));
                position += clip.Stop - clip.Start;
            }
            Raise(s => s.Complete());
            return true;
        }

        /// <summary>
        /// Hands the timeline to ffmpeg as a concat list and writes a WMV (wmv2 in ASF), raising
        /// Processing as ffmpeg reports its progress and Complete when the file is written.
        /// </summary>
        public bool Save(string strFileName)
        {
            if (timeline.Count == 0)
                return false;
            double total = GetTotalDuration();
            string list = Path.GetTempFileName();
            var lines = new List<string> { "ffconcat version 1.0" };
            foreach (Clip clip in timeline)
            {
                lines.Add("file '" + clip.File.Replace("'", "'\\''") + "'");
                lines.Add(string.Format(CultureInfo.InvariantCulture, "inpoint {0}\noutpoint {1}\nduration {2}", clip.Start, clip.Stop, clip.Stop - clip.Start));
            }
            File.WriteAllLines(list, lines);
            var info = new ProcessStartInfo("ffmpeg", "-y -nostdin -loglevel error -nostats -progress pipe:1 -f concat -safe 0 -i \"" + list + "\" -c:v wmv2 -pix_fmt yuv420p -r 30 -f asf \"" + strFileName + "\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true,
                RedirectStandardError = true
            };
            int exitCode;
            try
            {
                using (Process ffmpeg = Process.Start(info))
                {
                    ffmpeg.ErrorDataReceived += (s, e) => { };
                    ffmpeg.BeginErrorReadLine();
                    string line;
                    while ((line = ffmpeg.StandardOutput.ReadLine()) != null)
                    {
                        long microseconds;
                        if (line.StartsWith("out_time_us=") && long.TryParse(line.Substring(12), out microseconds) && microseconds >= 0)
                        {
                            double position = Math.Min(microseconds / 1e6, total);
                            Raise(s => s.Processing(position, total));
                        }
                    }
                    ffmpeg.WaitForExit();
                    exitCode = ffmpeg.ExitCode;
                }
            }
            catch (System.ComponentModel.Win32Exception)
            {
                return false;
            }
            finally
            {
                File.Delete(list);
            }
            if (exitCode != 0 || !File.Exists(strFileName))
                return false;
            Raise(s => s.Complete());
            return true;
        }

        private void Raise(Action<_DVideoEditEvents> call)
        {
            foreach (_DVideoEditEvents sink in sinks.Values.ToList())
                call(sink);
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(_DVideoEditEvents).GUID)
                throw new COMException("No connection point for " + riid, unchecked((int)0x80040200));
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            // A sink that does not implement _DVideoEditEvents makes this cast throw
            // InvalidCastException in this stub, where a COM connection point's Advise instead
            // reports CONNECT_E_CANNOTCONNECT.
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, (_DVideoEditEvents)pUnkSink);
        }

        /// <summary>
        /// A cookie that was never handed out, or was already removed, is passed over silently in
        /// this stub, whereas IConnectionPoint.Unadvise in COM fails with CONNECT_E_NOCONNECTION
        /// for such a cookie.
        /// </summary>
        public void Unadvise(int dwCookie)
        {
            sinks.Remove(dwCookie);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }
        public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
        public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        public bool AddAudio(string strFile, double iAudioStart, double iAudioStop) { throw new NotSupportedException(); }
        public bool AddBgVideo(string strFile, double iVideoStart, double iVideoStop, short iStretchMode) { throw new NotSupportedException(); }
        public bool AddTransition(short iTransitionID, double iStart, double iStop) { throw new NotSupportedException(); }
        public short GetFileHeight(string strFileName) { throw new NotSupportedException(); }
        public short GetFileWidth(string strFileName) { throw new NotSupportedException(); }
        public double GetFileFrameRate(string strFileName) { throw new NotSupportedException(); }
        public void Stop() { throw new NotSupportedException(); }
        public double GetFileDuration(string strFileName) { throw new NotSupportedException(); }
        public bool AddBgAudio(string strFile, double iAudioStart, double iAudioStop) { throw new NotSupportedException(); }
        public void Pause() { throw new NotSupportedException(); }
        public void Play() { throw new NotSupportedException(); }
        public void SetPos(double fPos) { throw new NotSupportedException(); }
        public double GetPos() { throw new NotSupportedException(); }
        public bool Save2Wave(string strOutputFile, short iChannels, int iSamplesPerSec, short iBitsPerSample) { throw new NotSupportedException(); }
        public stdole.StdPicture GetFrame2Picture(string strInputFile, double iSecond) { throw new NotSupportedException(); }
        public int GetFrame2HBitmap(string strInputFile, double iSecond) { throw new NotSupportedException(); }
        public int GetFrameBySize2HBitmap(string strInputFile, double iSecond, int iWidth, int iHeight) { throw new NotSupportedException(); }
        public bool Save2WMA(string strFileName) { throw new NotSupportedException(); }
        public bool AddEffect(MYEFFECT iEffectID, double iStart, double iStop, string strParam1, string strParam2, string strParam3, string strParam4) { throw new NotSupportedException(); }
        public bool GetFrame(string strInputFile, double iSecond, string strImageFile, short iOutputFileType) { throw new NotSupportedException(); }
        public bool GetFrameBySize(string strInputFile, double iSecond, string strImageFile, int iWidth, int iHeight, short iOutputFileType) { throw new NotSupportedException(); }
        public void ReleasePictureBox(stdole.StdPicture pic) { throw new NotSupportedException(); }
        public stdole.StdPicture GetFrameBySize2Picture(string strInputFile, double iSecond, int iWidth, int iHeight, short iOutputFileType) { throw new NotSupportedException(); }
        public void AboutBox() { throw new NotSupportedException(); }
    }
}
