// Stand-in for the ActiveX wrapper AxWAV_Player_Recorder.AxcWave. A plain Control, because an AxHost
// can't make its handle under Mono. It forwards to WaveComponent and receives DonePlay through
// WAV_Player_Recorder's own event provider.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using WAV_Player_Recorder;

namespace AxWAV_Player_Recorder
{
    public class AxcWave : Control, ISupportInitialize
    {
        private readonly WaveComponent component = new WaveComponent();

        public AxcWave() { new __cWave_EventProvider(component).add_DonePlay(OnDonePlay); }

        /// <summary>Ignored; the designer may set it to Nothing.</summary>
        public AxHost.State OcxState { get; set; }
        public event EventHandler DonePlayEvent;

        public void BeginInit() { }
        public void EndInit() { }
        public int Init(string sKey) { return component.Init(sKey); }
        public int PlayStart(string File, int DeviceIndex = -1, int BufferSize = 800) { return component.PlayStart(ref File, ref DeviceIndex, ref BufferSize); }
        public int PlayStop() { return component.PlayStop(); }
        public bool IsPlaying() { return component.IsPlaying(); }
        public int NumOfWaveDevices() { return component.NumOfWaveDevices(); }
        public int GetDetailsDevice(int DeviceIndex, ref WaveDeviceDetails DeviceDetails) { return component.GetDetailsDevice(DeviceIndex, ref DeviceDetails); }

        /// <summary>Comes on the component's timer thread: passed to the UI thread when there is one.</summary>
        private void OnDonePlay()
        {
            if (IsHandleCreated && InvokeRequired)
            {
                try { BeginInvoke(new Action(RaiseDonePlay)); } catch (InvalidOperationException) { } // handle went away meanwhile
            }
            else RaiseDonePlay();
        }

        private void RaiseDonePlay() { DonePlayEvent?.Invoke(this, EventArgs.Empty); }

        /// <summary>A disposed control stops playing, so no DonePlay comes after it.</summary>
        protected override void Dispose(bool disposing) { if (disposing) component.PlayStop(); base.Dispose(disposing); }
    }
}
