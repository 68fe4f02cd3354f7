// The coclass interfaces cWave and ISubclass (each with its default interface's id) and the event
// interface __cWave_Event.
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[assembly: InternalsVisibleTo("AxWAV_Player_Recorder")]
[assembly: InternalsVisibleTo("WAV_Player_Recorder.Tests")]

namespace WAV_Player_Recorder
{
    [ComImport, Guid("15C2342B-89CB-4901-86CC-6BDADF9E62A6"), CoClass(typeof(cWaveClass))]
    public interface cWave : _cWave, __cWave_Event { }

    [ComVisible(false), ComEventInterface(typeof(__cWave), typeof(__cWave_EventProvider))]
    public interface __cWave_Event { }

    [ComImport, Guid("63FA5988-CD5F-458A-8BB1-84B74917378B"), CoClass(typeof(ISubclassClass))]
    public interface ISubclass : _ISubclass { }
}
