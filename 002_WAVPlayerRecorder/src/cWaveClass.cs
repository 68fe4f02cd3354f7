/*
 * Declares a COM class through which managed code drives wave audio playback, recording,
 * pre-screening, seeking and device or file queries. Every member is an extern InternalCall, so
 * the runtime forwards each call to the COM object and no state lives on the managed side. Status
 * comes back as int results, bools, strings or values written into ref arguments.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace WAV_Player_Recorder
{
    /// <summary>
    /// Because of ComImport with this Guid, constructing cWaveClass creates the COM object
    /// registered under that CLSID. FCanCreate marks it creatable, ClassInterfaceType.None means
    /// callers use the implemented interfaces, and ComSourceInterfaces names __cWave as the event
    /// source (the list ends in a double null).
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("WAV_Player_Recorder.__cWave\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CCD8321C-9F12-4D95-8F2B-AFC772F3F87B")]
    [ComImport]
    public class cWaveClass : _cWave, cWave, __cWave_Event, _ISubclass
    {
        /// <summary>
        /// Handle and message values are all marshaled as 32-bit ints, and the int result goes back
        /// to the window procedure caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int WindowProc([In] int hWnd, [In] int iMsg, [In] int wParam, [In] int lParam);
        /// <summary>
        /// Gets an error number and returns its text as a BSTR marshaled to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WaveOutErrText([In] int lErrNum);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        public virtual extern int PlayPause();
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int PlayUnPause();
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int RecordPause();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        public virtual extern int RecordUnPause();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000b)]
        public virtual extern bool IsPausedOut();
        /// <summary>
        /// Unlike IsPausedOut, the result is a VARIANT marshaled as object, so callers must check
        /// or cast its type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object IsPausedIn();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        public virtual extern bool DonePlay();
        /// <summary>
        /// sKey is Optional, so callers may leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        public virtual extern int Init([In, MarshalAs(UnmanagedType.BStr), Optional] string sKey);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        public virtual extern int DeInit();
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int PlayStop();
        /// <summary>
        /// All three arguments are In/Out refs, so the COM side can write back File, DeviceIndex
        /// and BufferSize. Omitted, DeviceIndex defaults to -1 and BufferSize to 800.
        /// </summary>
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int PlayStart([In, Out, MarshalAs(UnmanagedType.BStr)] ref string File, [Optional, In, Out, DefaultParameterValue(-1)] ref int DeviceIndex, [DefaultParameterValue(800), Optional, Out, In] ref int BufferSize);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        public virtual extern int PreScreenClose();
        /// <summary>
        /// WaveFormatPreScreen is passed by reference and may be updated; ToDeviceIndex is by value
        /// and defaults to -1.
        /// </summary>
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int PreScreenOpen([Out, In] ref WaveFormat WaveFormatPreScreen, [Optional, DefaultParameterValue(-1), In] int ToDeviceIndex);
        /// <summary>
        /// Both iInOut and ChkFormat are In/Out refs, so their values after the call come from the
        /// COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        public virtual extern int CheckDeviceFormat([In] int DeviceIndex, [Out, In] ref InOut iInOut, [Out, In] ref WaveFormat ChkFormat);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001f)]
        public virtual extern int GetPositionSlider();
        /// <summary>
        /// The position goes in by reference and may be written back; FileSeekSec does the same
        /// with a value in seconds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030021)]
        public virtual extern int FileSeek([In, Out] ref int lPosition);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030023)]
        public virtual extern int FileSeekSec([Out, In] ref int lPositionSec);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030025)]
        public virtual extern int GetPositionSeconds();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030027)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetSecondsAsTimeString([In, Out] ref int Seconds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030028)]
        public virtual extern bool IsPlaying();
        [DispId(0x60030029), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WaveInErrText([In] int ErrNum);
        /// <summary>
        /// BufferSize defaults to 8000, unlike the 800 default of PlayStart, and InputFormat is an
        /// In/Out ref.
        /// </summary>
        [DispId(0x6003002b), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int RecordStart([In] int DeviceIndex, [In, MarshalAs(UnmanagedType.BStr)] string sFileName, [Out, In] ref WaveFormat InputFormat, [Out, In, Optional, DefaultParameterValue(8000)] ref int BufferSize);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003002c)]
        public virtual extern int RecordStop();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030035)]
        public virtual extern bool IsRecording();
        /// <summary>
        /// DeviceDetails is filled through the ref argument, and the int result carries the status.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030038)]
        public virtual extern int GetDetailsDevice([In] int DeviceIndex, [In, Out] ref WaveDeviceDetails DeviceDetails);
        [DispId(0x60030039), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDetailsWaveFile([In, MarshalAs(UnmanagedType.BStr)] string WaveFile, [In, Out] ref WaveFileDetails WaveFileDetailsType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003003a)]
        public virtual extern int NumOfWaveDevices();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003003c)]
        public virtual extern bool IsPreScreen();
    }
}
