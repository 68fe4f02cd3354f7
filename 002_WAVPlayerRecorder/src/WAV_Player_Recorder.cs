/*
 * Declares the COM types for a wave playback and recording component and lets .NET code receive
 * its events. When a handler is added, the event provider finds the component's connection point
 * for the `__cWave` event interface. It then advises a new sink helper holding that one delegate,
 * and the component calls the sink's methods, which forward to the delegate. The connection point
 * and the list of helpers are shared by every event kind and guarded by a lock on the provider.
 * The structs and enums are marshalled to and from the `_cWave` methods by reference.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WAV_Player_Recorder{
    [ComVisible(false)]
    public delegate void __cWave_DonePlayEventHandler();
    [ComVisible(false)]
    public delegate void __cWave_DoneRecordEventHandler();
    /// <summary>
    /// The three arguments are passed by reference, the strings as BSTRs, so a handler can replace
    /// any of them and the change flows back to the caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void __cWave_ErrEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FunctionName, [In, Out] ref int ErrorNumber, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ErrorDecription);
    [ComVisible(false)]
    public delegate void __cWave_InBufferEventHandler([In, Out] ref int pBytes, [In, Out] ref int nSize);
    [ComVisible(false)]
    public delegate void __cWave_InMeterEventHandler([In, Out] ref short Meter);

    /// <summary>
    /// Implements `__cWave` so the component can call it through the connection point; with no
    /// class interface, only `__cWave` is exposed to COM.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __cWave_SinkHelper : __cWave
    {
        /// <summary>
        /// The matching `add_` method sets only one of these five delegate fields per helper, so a
        /// helper reacts to one event kind and ignores the other four.
        /// </summary>
        public __cWave_DonePlayEventHandler m_DonePlayDelegate;
        public __cWave_DoneRecordEventHandler m_DoneRecordDelegate;
        public __cWave_InMeterEventHandler m_InMeterDelegate;
        public __cWave_InBufferEventHandler m_InBufferDelegate;
        public __cWave_ErrEventHandler m_ErrDelegate;
        /// <summary>
        /// Cookie written by `IConnectionPoint.Advise` when the helper is subscribed; `remove_`
        /// hands it to `Unadvise` to end that one subscription.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each forwarding method does nothing when its delegate is null, which is the normal case
        /// for four of the five methods on any helper.
        /// </summary>
        public void DonePlay() { if (m_DonePlayDelegate != null) { m_DonePlayDelegate(); } }
        public void DoneRecord() { if (m_DoneRecordDelegate != null) { m_DoneRecordDelegate(); } }
        /// <summary>
        /// Meter is passed on by reference, so a value the handler assigns reaches the component
        /// through this method's own ref parameter.
        /// </summary>
        public void InMeter(ref short Meter) { if (m_InMeterDelegate != null) { m_InMeterDelegate(ref Meter); } }
        public void InBuffer(ref int pBytes, ref int nSize) { if (m_InBufferDelegate != null) { m_InBufferDelegate(ref pBytes, ref nSize); } }
        public void Err(ref string FunctionName, ref int ErrorNumber, ref string ErrorDecription) { if (m_ErrDelegate != null) { m_ErrDelegate(ref FunctionName, ref ErrorNumber, ref ErrorDecription); } }
        /// <summary>
        /// Internal, so helpers are created only within this assembly; the cookie stays 0 until
        /// Advise fills it.
        /// </summary>
        internal __cWave_SinkHelper() { m_dwCookie = 0; this.m_DonePlayDelegate = null; this.m_DoneRecordDelegate = null; this.m_InMeterDelegate = null; this.m_InBufferDelegate = null; this.m_ErrDelegate = null; }
    }

    internal sealed partial class __cWave_EventProvider : __cWave_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and never released here; `Init` queries it again each time
        /// the connection point has been dropped.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per added handler of any event kind, in add order; null before the
        /// first add and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means `Init` must run before the next Advise.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point by the GUID of `__cWave` and starts a fresh, empty helper
        /// list.
        /// </summary>
        private void Init()
        {
            // The connection point is looked up only on the first handler added, and again after
            // the last one is removed, because removal clears both fields.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint cp = null; Guid g = typeof(__cWave).GUID;
            // If `FindConnectionPoint` throws, neither field is assigned, so the next add tries
            // `Init` again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out cp); this.m_ConnectionPoint = cp; this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Advise runs before the delegate is stored, so a callback arriving in between finds a
        /// null delegate and is dropped. Each add makes its own helper, so adding the same delegate
        /// twice yields two subscriptions, and the event fires twice.
        /// </summary>
        public void add_DonePlay(__cWave_DonePlayEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_ConnectionPoint == null) { this.Init(); } __cWave_SinkHelper eventSinkHelper = new __cWave_SinkHelper(); this.m_ConnectionPoint.Advise(eventSinkHelper, out eventSinkHelper.m_dwCookie); eventSinkHelper.m_DonePlayDelegate = value; this.m_aEventSinkHelpers.Add(eventSinkHelper); } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Removes the first helper whose DonePlay delegate equals value and unadvises its cookie.
        /// `count` is the list size before removal and covers all event kinds. With two helpers,
        /// count is 2, so the loop just breaks and one helper remains. Removing that one sees count
        /// 1, so the connection point is released and both fields are nulled, making the next add
        /// call `Init`. An unmatched value or a null list changes nothing.
        /// </summary>
        public void remove_DonePlay(__cWave_DonePlayEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_aEventSinkHelpers != null) { int count = this.m_aEventSinkHelpers.Count; for (int i = 0; i < count; i++) { __cWave_SinkHelper eventSinkHelper = (__cWave_SinkHelper)(this.m_aEventSinkHelpers[i]); if (eventSinkHelper.m_DonePlayDelegate != null && eventSinkHelper.m_DonePlayDelegate.Equals(value)) { this.m_aEventSinkHelpers.RemoveAt(i); this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie); if (count > 1) break; Marshal.ReleaseComObject(this.m_ConnectionPoint); this.m_ConnectionPoint = null; this.m_aEventSinkHelpers = null; break; } } } } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same subscribe pattern as DonePlay, storing the delegate in the DoneRecord slot.
        /// </summary>
        public void add_DoneRecord(__cWave_DoneRecordEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_ConnectionPoint == null) { this.Init(); } __cWave_SinkHelper eventSinkHelper = new __cWave_SinkHelper(); this.m_ConnectionPoint.Advise(eventSinkHelper, out eventSinkHelper.m_dwCookie); eventSinkHelper.m_DoneRecordDelegate = value; this.m_aEventSinkHelpers.Add(eventSinkHelper); } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same removal rule as DonePlay; the release happens only when this was the last helper of
        /// any kind.
        /// </summary>
        public void remove_DoneRecord(__cWave_DoneRecordEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_aEventSinkHelpers != null) { int count = this.m_aEventSinkHelpers.Count; for (int i = 0; i < count; i++) { __cWave_SinkHelper eventSinkHelper = (__cWave_SinkHelper)(this.m_aEventSinkHelpers[i]); if (eventSinkHelper.m_DoneRecordDelegate != null && eventSinkHelper.m_DoneRecordDelegate.Equals(value)) { this.m_aEventSinkHelpers.RemoveAt(i); this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie); if (count > 1) break; Marshal.ReleaseComObject(this.m_ConnectionPoint); this.m_ConnectionPoint = null; this.m_aEventSinkHelpers = null; break; } } } } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same subscribe pattern, storing the delegate in the InMeter slot.
        /// </summary>
        public void add_InMeter(__cWave_InMeterEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_ConnectionPoint == null) { this.Init(); } __cWave_SinkHelper eventSinkHelper = new __cWave_SinkHelper(); this.m_ConnectionPoint.Advise(eventSinkHelper, out eventSinkHelper.m_dwCookie); eventSinkHelper.m_InMeterDelegate = value; this.m_aEventSinkHelpers.Add(eventSinkHelper); } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same removal rule, matching on the InMeter delegate.
        /// </summary>
        public void remove_InMeter(__cWave_InMeterEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_aEventSinkHelpers != null) { int count = this.m_aEventSinkHelpers.Count; for (int i = 0; i < count; i++) { __cWave_SinkHelper eventSinkHelper = (__cWave_SinkHelper)(this.m_aEventSinkHelpers[i]); if (eventSinkHelper.m_InMeterDelegate != null && eventSinkHelper.m_InMeterDelegate.Equals(value)) { this.m_aEventSinkHelpers.RemoveAt(i); this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie); if (count > 1) break; Marshal.ReleaseComObject(this.m_ConnectionPoint); this.m_ConnectionPoint = null; this.m_aEventSinkHelpers = null; break; } } } } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same subscribe pattern, storing the delegate in the InBuffer slot.
        /// </summary>
        public void add_InBuffer(__cWave_InBufferEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_ConnectionPoint == null) { this.Init(); } __cWave_SinkHelper eventSinkHelper = new __cWave_SinkHelper(); this.m_ConnectionPoint.Advise(eventSinkHelper, out eventSinkHelper.m_dwCookie); eventSinkHelper.m_InBufferDelegate = value; this.m_aEventSinkHelpers.Add(eventSinkHelper); } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same removal rule, matching on the InBuffer delegate.
        /// </summary>
        public void remove_InBuffer(__cWave_InBufferEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_aEventSinkHelpers != null) { int count = this.m_aEventSinkHelpers.Count; for (int i = 0; i < count; i++) { __cWave_SinkHelper eventSinkHelper = (__cWave_SinkHelper)(this.m_aEventSinkHelpers[i]); if (eventSinkHelper.m_InBufferDelegate != null && eventSinkHelper.m_InBufferDelegate.Equals(value)) { this.m_aEventSinkHelpers.RemoveAt(i); this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie); if (count > 1) break; Marshal.ReleaseComObject(this.m_ConnectionPoint); this.m_ConnectionPoint = null; this.m_aEventSinkHelpers = null; break; } } } } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same subscribe pattern, storing the delegate in the Err slot.
        /// </summary>
        public void add_Err(__cWave_ErrEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_ConnectionPoint == null) { this.Init(); } __cWave_SinkHelper eventSinkHelper = new __cWave_SinkHelper(); this.m_ConnectionPoint.Advise(eventSinkHelper, out eventSinkHelper.m_dwCookie); eventSinkHelper.m_ErrDelegate = value; this.m_aEventSinkHelpers.Add(eventSinkHelper); } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// Same removal rule, matching on the Err delegate.
        /// </summary>
        public void remove_Err(__cWave_ErrEventHandler value) { System.Threading.Monitor.Enter(this); try { if (this.m_aEventSinkHelpers != null) { int count = this.m_aEventSinkHelpers.Count; for (int i = 0; i < count; i++) { __cWave_SinkHelper eventSinkHelper = (__cWave_SinkHelper)(this.m_aEventSinkHelpers[i]); if (eventSinkHelper.m_ErrDelegate != null && eventSinkHelper.m_ErrDelegate.Equals(value)) { this.m_aEventSinkHelpers.RemoveAt(i); this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie); if (count > 1) break; Marshal.ReleaseComObject(this.m_ConnectionPoint); this.m_ConnectionPoint = null; this.m_aEventSinkHelpers = null; break; } } } } finally { System.Threading.Monitor.Exit(this); } }
        /// <summary>
        /// The cast throws `InvalidCastException` if pContainer lacks `IConnectionPointContainer`;
        /// no connection point is looked up until the first add.
        /// </summary>
        public __cWave_EventProvider(object pContainer) { this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pContainer; }
        /// <summary>
        /// `MethodInfo.Invoke` dispatches virtually, so this runs the instance's finalizer now;
        /// `SuppressFinalize` then stops the garbage collector from running it a second time.
        /// </summary>
        public void Dispose() { typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null); System.GC.SuppressFinalize(this); }
    }

    /// <summary>
    /// Coclass wrapper whose extern members the runtime routes to the underlying COM object.
    /// </summary>
    [ComImport(), ClassInterface(ClassInterfaceType.None), Guid("6256B337-BBA0-413D-A8CC-65DF7E6B3E1D")]
    public class ISubclassClass : _ISubclass, ISubclass
    {
        /// <summary>
        /// Window handle and message arguments cross as 32-bit integers, with the same DispId as
        /// the `_ISubclass` method.
        /// </summary>
        [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int WindowProc([In] Int32 hWnd, [In] Int32 iMsg, [In] Int32 wParam, [In] Int32 lParam);
    }

    /// <summary>
    /// Passed by reference to `CheckDeviceFormat`; the explicit values are 1 and 2, so 0 is not a
    /// member.
    /// </summary>
    [Guid("E4211F48-DD46-4082-9D83-B2A0C64C9461")]
    public enum InOut
    {
        WAVEIN = 1,
        WAVEOUT = 2
    }

    /// <summary>
    /// No explicit values, so the members are 0, 1 and 2 in declaration order.
    /// </summary>
    [Guid("81137A79-E535-420B-AA8B-5340FD39CDC2")]
    public enum EMsgResponse
    {
        emrConsume,
        emrPostProcess,
        emrPreprocess
    }

    /// <summary>
    /// Filled by `GetDetailsDevice`; the strings travel as BSTRs, and `Pack = 4` fixes the field
    /// offsets the component expects.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("D612D9F9-E94E-490C-AE9B-A7AA575818B1")]
    public struct WaveDeviceDetails
    {
        [MarshalAs(UnmanagedType.BStr)] public string DeviceName;
        [MarshalAs(UnmanagedType.BStr)] public string DeviceDriver;
        public Int16 DeviceChannels;
        public Int32 DeviceFormat;
    }

    /// <summary>
    /// Filled by `GetDetailsWaveFile`; its first seven fields repeat the `WaveFormat` header fields
    /// in the same order and sizes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("8AD8C40D-8D11-4D34-AD76-907F2EF6E54E")]
    public struct WaveFileDetails
    {
        public Int16 wFormatTag;
        public Int16 nChannels;
        public Int32 nSamplesPerSec;
        public Int32 nAvgBytesPerSec;
        public Int16 nBlockAlign;
        public Int16 wBitsPerSample;
        public Int16 cbSize;
        [MarshalAs(UnmanagedType.BStr)] public string FileName;
        [MarshalAs(UnmanagedType.BStr)] public string FilePath;
        public Int32 SecondsLength;
    }

    /// <summary>
    /// The first seven fields follow the Windows WAVEFORMATEX layout. For 16-bit stereo PCM at
    /// 44100 Hz, nBlockAlign is 2 channels × 2 bytes = 4, and nAvgBytesPerSec is 44100 × 4 =
    /// 176400.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("E2360CDE-50E2-4507-BEEF-9ECEF292CAC8")]
    public struct WaveFormat
    {
        public Int16 wFormatTag;
        public Int16 nChannels;
        public Int32 nSamplesPerSec;
        public Int32 nAvgBytesPerSec;
        public Int16 nBlockAlign;
        public Int16 wBitsPerSample;
        public Int16 cbSize;
        /// <summary>
        /// Marshalled inline as a fixed run of ten elements directly after cbSize, not as a
        /// pointer.
        /// </summary>
        [MarshalAs(UnmanagedType.ByValArray, ArraySubType = (UnmanagedType)80, SizeConst = 10)] public Byte[] xBytes;
    }

    /// <summary>
    /// Members are 0 and 1; 1 equals the wFormatTag value Windows uses for PCM.
    /// </summary>
    [Guid("049345F5-0EF2-4E3B-9DB7-4F6CBA0DF420")]
    public enum WaveTags
    {
        WAVE_FORMAT_UNKNOWN,
        WAVE_FORMAT_PCM
    }

    /// <summary>
    /// Dual interface, callable both through its vtable and through IDispatch.
    /// </summary>
    [ComImport(), Guid("63FA5988-CD5F-458A-8BB1-84B74917378B"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ISubclass
    {
        [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall)]
        int WindowProc([In] Int32 hWnd, [In] Int32 iMsg, [In] Int32 wParam, [In] Int32 lParam);
    }

    /// <summary>
    /// Dispatch-only event interface; its GUID is the key `Init` uses to find the connection point.
    /// The component identifies each event by the DispIds 1 to 5 when calling a sink.
    /// </summary>
    [ComImport(), Guid("CA663A16-0AAF-4C7D-9A3F-C567BC8C30C7"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface __cWave
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void DonePlay();
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void DoneRecord();
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void InMeter([In, Out] ref short Meter);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void InBuffer([In, Out] ref Int32 pBytes, [In, Out] ref Int32 nSize);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Err([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FunctionName, [In, Out] ref Int32 ErrorNumber, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ErrorDecription);
    }

    /// <summary>
    /// Dual interface of the component's methods; several take structs or integers by reference,
    /// and the callee may overwrite them.
    /// </summary>
    [ComImport(), Guid("15C2342B-89CB-4901-86CC-6BDADF9E62A6"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _cWave
    {
        [DispId(1610809350), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string WaveOutErrText([In] Int32 lErrNum);
        [DispId(1610809351), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PlayPause();
        [DispId(1610809352), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PlayUnPause();
        [DispId(1610809353), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 RecordPause();
        [DispId(1610809354), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 RecordUnPause();
        [DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsPausedOut();
        /// <summary>
        /// Returns a VARIANT boxed as object, unlike `IsPausedOut`'s bool, so callers must cast the
        /// result.
        /// </summary>
        [DispId(1610809356), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object IsPausedIn();
        [DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall)]
        bool DonePlay();
        /// <summary>
        /// sKey is optional and passed as a BSTR.
        /// </summary>
        [DispId(1610809359), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 Init([In, Optional, MarshalAs(UnmanagedType.BStr)] string sKey);
        [DispId(1610809360), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 DeInit();
        [DispId(1610809367), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PlayStop();
        /// <summary>
        /// All three arguments are by reference; when omitted, DeviceIndex is -1 and BufferSize is
        /// 800.
        /// </summary>
        [DispId(1610809369), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PlayStart([In, Out, MarshalAs(UnmanagedType.BStr)] ref string File, [In, Out, Optional, DefaultParameterValue(-1)] ref Int32 DeviceIndex, [In, Out, Optional, DefaultParameterValue(800)] ref Int32 BufferSize);
        [DispId(1610809372), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PreScreenClose();
        /// <summary>
        /// ToDeviceIndex defaults to -1 when omitted; the format struct is passed by reference.
        /// </summary>
        [DispId(1610809373), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 PreScreenOpen([In, Out] ref WaveFormat WaveFormatPreScreen, [In] Int32 ToDeviceIndex = -1);
        /// <summary>
        /// Both the direction and the format are passed by reference, so the callee can write back
        /// to either.
        /// </summary>
        [DispId(1610809374), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 CheckDeviceFormat([In] Int32 DeviceIndex, [In, Out] ref InOut iInOut, [In, Out] ref WaveFormat ChkFormat);
        [DispId(1610809375), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 GetPositionSlider();
        /// <summary>
        /// The position is passed by reference and may be updated by the callee.
        /// </summary>
        [DispId(1610809377), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 FileSeek([In, Out] ref Int32 lPosition);
        [DispId(1610809379), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 FileSeekSec([In, Out] ref Int32 lPositionSec);
        [DispId(1610809381), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 GetPositionSeconds();
        [DispId(1610809383), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSecondsAsTimeString([In, Out] ref Int32 Seconds);
        [DispId(1610809384), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsPlaying();
        [DispId(1610809385), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string WaveInErrText([In] Int32 ErrNum);
        /// <summary>
        /// InputFormat is by reference; BufferSize defaults to 8000 when omitted.
        /// </summary>
        [DispId(1610809387), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 RecordStart([In] Int32 DeviceIndex, [In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, Out] ref WaveFormat InputFormat, [In, Out, Optional, DefaultParameterValue(8000)] ref Int32 BufferSize);
        [DispId(1610809388), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 RecordStop();
        [DispId(1610809397), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsRecording();
        /// <summary>
        /// Fills DeviceDetails for the given index.
        /// </summary>
        [DispId(1610809400), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 GetDetailsDevice([In] Int32 DeviceIndex, [In, Out] ref WaveDeviceDetails DeviceDetails);
        /// <summary>
        /// Fills WaveFileDetailsType for the named file.
        /// </summary>
        [DispId(1610809401), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 GetDetailsWaveFile([In, MarshalAs(UnmanagedType.BStr)] string WaveFile, [In, Out] ref WaveFileDetails WaveFileDetailsType);
        [DispId(1610809402), MethodImpl(MethodImplOptions.InternalCall)]
        Int32 NumOfWaveDevices();
        [DispId(1610809404), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsPreScreen();
    }
}
