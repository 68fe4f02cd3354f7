// Writes half a second of silence as a WAV file, prints its details, plays it and prints "DonePlay".
using System;
using System.IO;
using System.Threading;
using AxWAV_Player_Recorder;
using WAV_Player_Recorder;

static class Program
{
    static void Main()
    {
        string file = Path.Combine(Path.GetTempPath(), "example.wav");
        using (var w = new BinaryWriter(File.Create(file)))   // 8 kHz mono 16-bit: 8000 data bytes = 0.5 s
            foreach (object v in new object[] { "RIFF", 8036, "WAVEfmt ", 16, (short)1, (short)1, 8000, 16000, (short)2, (short)16, "data", 8000, new byte[8000] })
                if (v is string s) w.Write(s.ToCharArray()); else if (v is int i) w.Write(i); else if (v is short h) w.Write(h); else w.Write((byte[])v);

        var d = new WaveFileDetails();
        new WaveComponent().GetDetailsWaveFile(file, ref d);
        Console.WriteLine($"{d.FileName}: {d.nChannels} ch, {d.nSamplesPerSec} Hz, {d.wBitsPerSample} bit, {d.SecondsLength} s");

        var player = new AxcWave();
        var done = new ManualResetEvent(false);
        player.DonePlayEvent += (sender, e) => { Console.WriteLine("DonePlay"); done.Set(); };
        player.PlayStart(file, -1, 16000);
        done.WaitOne();
    }
}
