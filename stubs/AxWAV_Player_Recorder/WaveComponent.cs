// Stand-in for the native WAV_Player_Recorder COM component (cWaveClass), which can't exist under Mono.
// There is no sound device: one virtual output, "Null output", "plays" a WAV file for its length by the
// clock and then fires DonePlay on every sink advised through its connection point. Recording, pausing,
// seeking and pre-screening are not stood in for (NotSupportedException).
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Runtime.InteropServices.ComTypes;
using System.Text;
using System.Threading;
using WAV_Player_Recorder;

namespace AxWAV_Player_Recorder
{
    public class WaveComponent : _cWave, IConnectionPointContainer
    {
        private readonly object gate = new object();
        private readonly EventPoint events;
        private readonly Stopwatch clock = new Stopwatch();
        private long durationMs;
        private bool stopped = true;   // true: no play yet, or the last one was stopped before its end
        private int generation;        // bumped on every start and stop, so a stale timer does nothing
        private Timer timer;

        public WaveComponent() { events = new EventPoint(this); }

        public int Init(string sKey) { return 0; }
        public int NumOfWaveDevices() { return 1; }

        public int GetDetailsDevice(int DeviceIndex, ref WaveDeviceDetails DeviceDetails)
        {
            CheckDevice(DeviceIndex);
            DeviceDetails.DeviceName = "Null output";
            DeviceDetails.DeviceDriver = "stand-in";
            DeviceDetails.DeviceChannels = 2;
            return 0;
        }

        /// <summary>
        /// Reads the RIFF/WAVE header's "fmt " and "data" chunks. SecondsLength is rounded UP, so a
        /// file with any sound in it never reports 0 seconds (0.3 s gives 1).
        /// </summary>
        public int GetDetailsWaveFile(string WaveFile, ref WaveFileDetails d)
        {
            long dataBytes = ReadHeader(WaveFile, ref d);
            d.FileName = Path.GetFileName(WaveFile);
            d.FilePath = Path.GetDirectoryName(Path.GetFullPath(WaveFile));
            d.SecondsLength = (int)((dataBytes + d.nAvgBytesPerSec - 1) / d.nAvgBytesPerSec);
            return 0;
        }

        /// <summary>Stops any play (DonePlay only if it had reached its end) and plays File for data bytes / bytes per second.</summary>
        public int PlayStart(ref string File, ref int DeviceIndex, ref int BufferSize)
        {
            CheckDevice(DeviceIndex);
            var d = new WaveFileDetails();
            long ms = ReadHeader(File, ref d) * 1000 / d.nAvgBytesPerSec;
            bool ended;
            lock (gate)
            {
                ended = StopLocked();
                durationMs = ms;
                stopped = false;
                clock.Restart();
                int g = generation;
                timer = new Timer(_ => Finish(g), null, ms, Timeout.Infinite);
            }
            if (ended) Done();
            return 0;
        }

        public int PlayStop() { bool ended; lock (gate) ended = StopLocked(); if (ended) Done(); return 0; }
        public bool IsPlaying() { lock (gate) return !stopped && clock.ElapsedMilliseconds < durationMs; }
        /// <summary>True when the last play ran to its end (not stopped).</summary>
        public bool DonePlay() { lock (gate) return !stopped && clock.ElapsedMilliseconds >= durationMs; }

        /// <summary>Stops the play; True when it had already reached its end but its DonePlay was not yet sent.</summary>
        private bool StopLocked()
        {
            bool ended = !stopped && timer != null && clock.ElapsedMilliseconds >= durationMs;
            if (!stopped && clock.ElapsedMilliseconds < durationMs) stopped = true;
            generation++;
            if (timer != null) { timer.Dispose(); timer = null; }
            return ended;
        }

        private void Finish(int g)
        {
            lock (gate)
            {
                if (g != generation) return;
                durationMs = Math.Min(durationMs, clock.ElapsedMilliseconds); // a timer that fires early ends the play now
                timer.Dispose(); timer = null;
            }
            Done();
        }

        private void Done() { foreach (__cWave sink in events.Sinks()) sink.DonePlay(); }

        private void CheckDevice(int index)
        {
            if (index != -1 && (index < 0 || index >= NumOfWaveDevices()))
                throw new ArgumentOutOfRangeException("DeviceIndex", index, "No wave device " + index + " (there is " + NumOfWaveDevices() + ").");
        }

        /// <summary>Fills the format fields and returns the number of data bytes present.</summary>
        private static long ReadHeader(string file, ref WaveFileDetails d)
        {
            if (!System.IO.File.Exists(file)) throw new FileNotFoundException("WAV file not found: " + file, file);
            using (var r = new BinaryReader(System.IO.File.OpenRead(file)))
            {
                Stream s = r.BaseStream;
                bool fmt = false;
                byte[] h = r.ReadBytes(12);
                if (h.Length == 12 && Encoding.ASCII.GetString(h, 0, 4) == "RIFF" && Encoding.ASCII.GetString(h, 8, 4) == "WAVE")
                    while (s.Length - s.Position >= 8)
                    {
                        string id = Tag(r);
                        long size = r.ReadUInt32(), next = s.Position + size + (size & 1);
                        if (id == "fmt " && size >= 16)
                        {
                            d.wFormatTag = r.ReadInt16(); d.nChannels = r.ReadInt16();
                            d.nSamplesPerSec = r.ReadInt32(); d.nAvgBytesPerSec = r.ReadInt32();
                            d.nBlockAlign = r.ReadInt16(); d.wBitsPerSample = r.ReadInt16();
                            d.cbSize = size >= 18 ? r.ReadInt16() : (short)0;
                            fmt = d.nAvgBytesPerSec > 0;
                        }
                        else if (id == "data" && fmt) return Math.Min(size, s.Length - s.Position);
                        s.Position = next;
                    }
            }
            throw new InvalidDataException("Not a WAV file: " + file);
        }

        private static string Tag(BinaryReader r) { return Encoding.ASCII.GetString(r.ReadBytes(4)); }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(__cWave).GUID) throw new ArgumentException("No connection point for " + riid);
            ppCP = events;
        }
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }

        /// <summary>The connection point for __cWave: Advise hands out cookies, Unadvise removes.</summary>
        private sealed class EventPoint : IConnectionPoint
        {
            private readonly IConnectionPointContainer owner;
            private readonly Dictionary<int, __cWave> sinks = new Dictionary<int, __cWave>();
            private int lastCookie;
            public EventPoint(IConnectionPointContainer owner) { this.owner = owner; }

            public void Advise(object pUnkSink, out int pdwCookie) { lock (sinks) { pdwCookie = ++lastCookie; sinks.Add(pdwCookie, (__cWave)pUnkSink); } }
            public void Unadvise(int dwCookie) { lock (sinks) sinks.Remove(dwCookie); }
            public __cWave[] Sinks() { lock (sinks) return new List<__cWave>(sinks.Values).ToArray(); }
            public void GetConnectionInterface(out Guid pIID) { pIID = typeof(__cWave).GUID; }
            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) { ppCPC = owner; }
            public void EnumConnections(out IEnumConnections ppEnum) { throw new NotSupportedException(); }
        }

        public string WaveOutErrText(int lErrNum) { throw new NotSupportedException(); }
        public int PlayPause() { throw new NotSupportedException(); }
        public int PlayUnPause() { throw new NotSupportedException(); }
        public int RecordPause() { throw new NotSupportedException(); }
        public int RecordUnPause() { throw new NotSupportedException(); }
        public bool IsPausedOut() { throw new NotSupportedException(); }
        public object IsPausedIn() { throw new NotSupportedException(); }
        public int DeInit() { throw new NotSupportedException(); }
        public int PreScreenClose() { throw new NotSupportedException(); }
        public int PreScreenOpen(ref WaveFormat WaveFormatPreScreen, int ToDeviceIndex) { throw new NotSupportedException(); }
        public int CheckDeviceFormat(int DeviceIndex, ref InOut iInOut, ref WaveFormat ChkFormat) { throw new NotSupportedException(); }
        public int GetPositionSlider() { throw new NotSupportedException(); }
        public int FileSeek(ref int lPosition) { throw new NotSupportedException(); }
        public int FileSeekSec(ref int lPositionSec) { throw new NotSupportedException(); }
        public int GetPositionSeconds() { throw new NotSupportedException(); }
        public string GetSecondsAsTimeString(ref int Seconds) { throw new NotSupportedException(); }
        public string WaveInErrText(int ErrNum) { throw new NotSupportedException(); }
        public int RecordStart(int DeviceIndex, string sFileName, ref WaveFormat InputFormat, ref int BufferSize) { throw new NotSupportedException(); }
        public int RecordStop() { throw new NotSupportedException(); }
        public bool IsRecording() { throw new NotSupportedException(); }
        public bool IsPreScreen() { throw new NotSupportedException(); }
    }
}
