/*
 * Exercises WaveComponent and the AxcWave control against WAV files of silence written to the temp
 * folder. The tests cover play timing, DonePlay reached through __cWave_EventProvider, stopping
 * and restarting, adding and removing handlers, refused inputs and header details. Each test
 * builds its own component and file. Each waits by wall clock, through WaitOne timeouts or Sleep,
 * so results depend on the component's timer.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Threading;
using AxWAV_Player_Recorder;
using WAV_Player_Recorder;
using Xunit;

public class PlayerTests
{
    /// <summary>Writes seconds of silence, 8 kHz mono 16-bit, to a new temp file.</summary>
    static string Wav(double seconds)
    {
        string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".wav");
        // At 8000 samples a second of 2 bytes each, the data runs at 16000 bytes a second, so 0.3
        // s gives 4800 bytes.
        int n = (int)(seconds * 16000);
        using (var w = new BinaryWriter(File.Create(path)))
        {
            // The RIFF size counts the 36 header bytes that follow it plus the data, hence 36 + n.
            w.Write(Encoding.ASCII.GetBytes("RIFF")); w.Write(36 + n); w.Write(Encoding.ASCII.GetBytes("WAVEfmt "));
            w.Write(16); w.Write((short)1); w.Write((short)1); w.Write(8000); w.Write(16000); w.Write((short)2); w.Write((short)16);
            w.Write(Encoding.ASCII.GetBytes("data")); w.Write(n); w.Write(new byte[n]);
        }
        return path;
    }

    /// <summary>
    /// Device -1 picks the default output; WaveComponent reads nothing from the buffer size.
    /// </summary>
    static void Play(WaveComponent c, string file) { int dev = -1, buf = 800; c.PlayStart(ref file, ref dev, ref buf); }

    [Fact]
    public void DonePlayArrivesAtTheEndThroughTheEventProvider()
    {
        var c = new WaveComponent(); var done = new ManualResetEvent(false);
        new __cWave_EventProvider(c).add_DonePlay(() => done.Set());
        var sw = Stopwatch.StartNew();
        Play(c, Wav(0.3));
        Assert.True(c.IsPlaying());
        Assert.True(done.WaitOne(3000));
        // A 0.3 s file plays for 300 ms by the component's clock. The lower bound of 280 leaves
        // room for a timer that fires slightly early, which Finish takes as the end.
        Assert.InRange(sw.ElapsedMilliseconds, 280, 2000);
        Assert.False(c.IsPlaying());
        // DonePlay stays true after a play runs to its end, because nothing set the stopped flag.
        Assert.True(c.DonePlay());
    }

    [Fact]
    public void PlayStopBeforeTheEndGivesNoDonePlay()
    {
        var c = new WaveComponent(); int calls = 0;
        new __cWave_EventProvider(c).add_DonePlay(() => calls++);
        Play(c, Wav(0.3));
        // Stopping at once, well before 300 ms, marks the play stopped and disposes its timer
        // before it fires.
        c.PlayStop();
        Assert.False(c.IsPlaying());
        Thread.Sleep(600);
        Assert.Equal(0, calls);
        Assert.False(c.DonePlay());
    }

    [Fact]
    public void ANewPlayStopsThePreviousOneWithoutItsDonePlay()
    {
        var c = new WaveComponent(); int calls = 0; string file = Wav(0.2);
        new __cWave_EventProvider(c).add_DonePlay(() => calls++);
        // The second start stops the first before its 200 ms are up, so only the second play sends
        // DonePlay, which gives one call.
        Play(c, file); Play(c, file);
        Thread.Sleep(700);
        Assert.Equal(1, calls);
    }

    [Fact]
    public void EventProviderAddsAndRemovesHandlers()
    {
        var c = new WaveComponent(); var p = new __cWave_EventProvider(c); string file = Wav(0.05);
        int a = 0, b = 0, d = 0;
        __cWave_DonePlayEventHandler ha = () => a++, hb = () => b++, hd = () => d++;
        // The 400 ms wait outlasts the 50 ms file, so its DonePlay has arrived before the counts
        // are checked.
        Action play = () => { Play(c, file); Thread.Sleep(400); };
        p.add_DonePlay(ha); p.add_DonePlay(hb);
        play();
        Assert.Equal(new[] { 1, 1 }, new[] { a, b });
        p.remove_DonePlay(ha);
        p.remove_DonePlay(hd);   // never added: nothing happens
        play();
        Assert.Equal(new[] { 1, 2 }, new[] { a, b });
        // The last removal unadvises, then Marshal.ReleaseComObject refuses the managed point under Mono.
        Assert.Throws<ArgumentException>(() => p.remove_DonePlay(hb));
        play();
        // b staying at 2 shows that hb was unadvised even though the removal threw.
        Assert.Equal(2, b);
        p.add_DonePlay(hd);
        play();
        // Adding after the last removal advises afresh: only hd is called, and a stays at 1.
        Assert.Equal(new[] { 1, 2, 1 }, new[] { a, b, d });
    }

    [Fact]
    public void MissingNonWavFilesAndUnknownDevicesAreRefused()
    {
        var c = new WaveComponent();
        string missing = Path.Combine(Path.GetTempPath(), "no-such.wav"), text = Path.GetTempFileName();
        File.WriteAllText(text, "not a wave file at all");
        Assert.Contains("no-such.wav", Assert.Throws<FileNotFoundException>(() => Play(c, missing)).Message);
        Assert.Contains(text, Assert.Throws<InvalidDataException>(() => Play(c, text)).Message);
        string file = Wav(0.1); int dev = 1, buf = 800;
        // NumOfWaveDevices gives 1, so only -1 and 0 are accepted and device 1 is out of range.
        Assert.Throws<ArgumentOutOfRangeException>(() => c.PlayStart(ref file, ref dev, ref buf));
        Assert.False(c.IsPlaying());
    }

    [Fact]
    public void WaveFileDetailsComeFromTheHeader()
    {
        string file = Wav(0.3); var d = new WaveFileDetails();
        Assert.Equal(0, new WaveComponent().GetDetailsWaveFile(file, ref d));
        Assert.Equal(new[] { 1, 1, 8000, 16000, 2, 16 }, new[] { d.wFormatTag, d.nChannels, d.nSamplesPerSec, d.nAvgBytesPerSec, d.nBlockAlign, d.wBitsPerSample });
        // 4800 data bytes give (4800 + 15999) / 16000 = 1.
        Assert.Equal(1, d.SecondsLength);   // 0.3 s, rounded up
        Assert.Equal(Path.GetFileName(file), d.FileName);
        Assert.Equal(Path.GetDirectoryName(file), d.FilePath);
    }

    [Fact]
    public void TheControlRaisesDonePlayEventAfterPlayStart()
    {
        var ax = new AxcWave(); var done = new ManualResetEvent(false);
        // This control never gets a handle, so OnDonePlay raises the event directly on the timer
        // thread, with the control as sender.
        ax.DonePlayEvent += (s, e) => { Assert.Same(ax, s); done.Set(); };
        Assert.Equal(0, ax.PlayStart(Wav(0.2), -1, 16000));
        Assert.True(ax.IsPlaying());
        Assert.True(done.WaitOne(3000));
        Assert.False(ax.IsPlaying());
    }
}
