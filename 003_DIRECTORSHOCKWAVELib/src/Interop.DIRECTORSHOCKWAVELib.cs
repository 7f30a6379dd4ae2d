/*
 * Declares managed COM interop types for an ActiveX playback control and an installer control,
 * plus the plumbing that lets .NET delegates receive the playback control's events. Callers create
 * ShockwaveCtl or SwInstallerCtl and call methods that the runtime forwards to the COM object by
 * dispatch ID. Event subscription runs through _ShockwaveEvents_EventProvider: the first add_ call
 * looks up the container's connection point for _ShockwaveEvents, and every add_ call advises a
 * new _ShockwaveEvents_SinkHelper holding one delegate. Each remove_ call unadvises the first sink
 * with an equal delegate, and removing the last sink releases the connection point so a later add_
 * starts over.
 */
namespace DIRECTORSHOCKWAVELib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Collections;
    using System.Threading;

    /// <summary>
    /// COM-callable sink that the connection point calls back through _ShockwaveEvents. The
    /// provider fills in at most one of its four delegate fields per instance, so each sink
    /// forwards one event kind and drops the other three. It is hidden in the type library and has
    /// no class interface, so COM sees it only as _ShockwaveEvents.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ShockwaveEvents_SinkHelper : _ShockwaveEvents
    {
        /// <summary>
        /// The provider's remove_ExternalEvent finds this sink by comparing this field with Equals,
        /// so it must keep the exact delegate passed to add_ExternalEvent.
        /// </summary>
        public _ShockwaveEvents_ExternalEventEventHandler m_ExternalEventDelegate;
        public _ShockwaveEvents_ProgressEventHandler m_ProgressDelegate;
        public _ShockwaveEvents_ReadyStateChangeEventHandler m_ReadyStateChangeDelegate;
        public _ShockwaveEvents_SetStatusEventHandler m_SetStatusDelegate;
        /// <summary>
        /// Cookie issued by IConnectionPoint.Advise for this sink; remove_ passes it back to
        /// Unadvise, so it must be the value returned for this very sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal, so sinks are made only inside this assembly; every field starts cleared until
        /// the provider stores the cookie and one delegate after Advise succeeds.
        /// </summary>
        internal _ShockwaveEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ExternalEventDelegate = null;
            m_ProgressDelegate = null;
            m_ReadyStateChangeDelegate = null;
            m_SetStatusDelegate = null;
        }

        /// <summary>
        /// Invoked by the event source under dispatch ID 1; with no handler attached the call
        /// returns quietly instead of raising a NullReferenceException.
        /// </summary>
        public void ExternalEvent(string bstrEvent)
        {
            if (m_ExternalEventDelegate != null)
            {
                m_ExternalEventDelegate(bstrEvent);
            }
        }

        /// <summary>
        /// percentComplete is handed on unchanged; no range check is made here.
        /// </summary>
        public void Progress(int percentComplete)
        {
            if (m_ProgressDelegate != null)
            {
                m_ProgressDelegate(percentComplete);
            }
        }

        /// <summary>
        /// Same null guard as the other callbacks; newState is forwarded as the raw integer the
        /// source sent.
        /// </summary>
        public void ReadyStateChange(int newState)
        {
            if (m_ReadyStateChangeDelegate != null)
            {
                m_ReadyStateChangeDelegate(newState);
            }
        }

        /// <summary>
        /// statusMsg arrives as a BSTR and reaches the handler as a managed string.
        /// </summary>
        public void SetStatus(string statusMsg)
        {
            if (m_SetStatusDelegate != null)
            {
                m_SetStatusDelegate(statusMsg);
            }
        }
    }

    /// <summary>
    /// Shares its GUID with ShockwaveCtlClass, and the CoClass attribute lets C# code write new
    /// ShockwaveCtl(), which creates a ShockwaveCtlClass instance. Because it also inherits
    /// _ShockwaveEvents_Event, handlers can be attached through the same reference.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("233C1507-6A77-46A4-9443-F871F945D258")]
    [ComImport, CoClass(typeof(ShockwaveCtlClass))]
    public interface ShockwaveCtl : IShockwaveCtl, _ShockwaveEvents_Event
    {
    }

    /// <summary>
    /// Same CoClass pattern for the installer control: new SwInstallerCtl() creates
    /// SwInstallerCtlClass; this interface carries no event members.
    /// </summary>
    [Guid("4DB2E429-B905-479A-9EFF-F7CBD9FD52DE")]
    [ComImport, CoClass(typeof(SwInstallerCtlClass))]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface SwInstallerCtl : ISwInstallerCtl
    {
    }

    /// <summary>
    /// Dispatch-only source interface: the control raises events by calling IDispatch::Invoke on
    /// the sink, so each member's DispId, not its position, decides which method runs. Its GUID is
    /// also the IID that Init passes to FindConnectionPoint.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("166B1BC9-3F9C-11CF-8075-444553540000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface _ShockwaveEvents
    {
        /// <summary>
        /// Changing any DispId in this interface stops the matching event from reaching the sink's
        /// method.
        /// </summary>
        [PreserveSig]
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExternalEvent([MarshalAs(UnmanagedType.BStr), In] string bstrEvent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(2)]
        void Progress([In] int percentComplete);
        [DispId(-609)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadyStateChange([In] int newState);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(3)]
        void SetStatus([In, MarshalAs(UnmanagedType.BStr)] string statusMsg);
    }

    /// <summary>
    /// These delegate types mirror the four event signatures one-for-one; ComVisible(false) keeps
    /// them out of what COM sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ShockwaveEvents_ExternalEventEventHandler([MarshalAs(UnmanagedType.BStr), In] string bstrEvent);

    [ComVisible(false)]
    public delegate void _ShockwaveEvents_ProgressEventHandler([In] int percentComplete);

    [ComVisible(false)]
    public delegate void _ShockwaveEvents_ReadyStateChangeEventHandler([In] int newState);

    [ComVisible(false)]
    public delegate void _ShockwaveEvents_SetStatusEventHandler([MarshalAs(UnmanagedType.BStr), In] string statusMsg);

    /// <summary>
    /// Dual interface carrying the control's methods. Dispatch IDs mix hex and decimal: 0x1c
    /// through 0x22 are 28 through 34, 0x27 is 39, then 40, and 0x2e is 46.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("166B1BC8-3F9C-11CF-8075-444553540000")]
    [ComImport]
    public interface IShockwaveCtl
    {
        /// <summary>
        /// Play, Stop and Rewind use IDs 28, 29 and 30, with no arguments and no result.
        /// </summary>
        [DispId(0x1c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Play();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1d)]
        void Stop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(30)]
        void Rewind();
        /// <summary>
        /// GetCurrentFrame returns the frame number as an int; GotoFrame takes a frame number in
        /// the same form.
        /// </summary>
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetCurrentFrame();
        [DispId(0x20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GotoFrame([In] int FrameNumber);
        /// <summary>
        /// The movie location is marshalled as a BSTR and handed to the control unchanged.
        /// </summary>
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GotoMovie([In, MarshalAs(UnmanagedType.BStr)] string MovieUrl);
        /// <summary>
        /// EvalScript sends the script text as a BSTR and returns the control's result string, also
        /// marshalled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x22)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string EvalScript([In, MarshalAs(UnmanagedType.BStr)] string LingoScript);
        /// <summary>
        /// Both dimensions come back through out parameters, so one call yields width and height.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x27)]
        void StageSize(out int pWidth, out int pHeight);
        /// <summary>
        /// CopyStage passes a device-context handle and a rectangle as plain ints straight to the
        /// control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(40)]
        void CopyStage([In] int hdc, [In] int x, [In] int y, [In] int w, [In] int h);
        /// <summary>
        /// Takes a component name and returns a version string, both as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ShockwaveVersion([In, MarshalAs(UnmanagedType.BStr)] string Component);
    }

    /// <summary>
    /// Dual interface for the installer control with two setters, dispatch IDs 1 and 2.
    /// </summary>
    [Guid("644F7CB5-EE49-44FC-8587-FAA5EC7A2A3E")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ISwInstallerCtl
    {
        /// <summary>
        /// The message text is marshalled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1)]
        void SetInstallerMessage([MarshalAs(UnmanagedType.BStr)] string message);
        /// <summary>
        /// The progress value is passed as a plain int with no range check here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(2)]
        void SetInstallerProgress(int progress);
    }

    /// <summary>
    /// Runtime callable wrapper class: ComImport together with extern members marked
    /// MethodImplOptions.InternalCall gives the runtime every method body, and each call is routed
    /// to the COM object. ComSourceInterfaces names _ShockwaveEvents as the event source; the name
    /// list is terminated by two null characters.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("DIRECTORSHOCKWAVELib._ShockwaveEvents\0\0")]
    [Guid("233C1507-6A77-46A4-9443-F871F945D258")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ShockwaveCtlClass : IShockwaveCtl, ShockwaveCtl, _ShockwaveEvents_Event
    {
        /// <summary>
        /// Dispatch IDs repeat those on IShockwaveCtl so calls through the class or either
        /// interface reach the same COM method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1c)]
        public virtual extern void Play();
        [DispId(0x1d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Stop();
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rewind();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1f)]
        public virtual extern int GetCurrentFrame();
        [DispId(0x20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GotoFrame([In] int FrameNumber);
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GotoMovie([In, MarshalAs(UnmanagedType.BStr)] string MovieUrl);
        [DispId(0x22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string EvalScript([In, MarshalAs(UnmanagedType.BStr)] string LingoScript);
        /// <summary>
        /// The out parameters are filled by the COM call before it returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x27)]
        public virtual extern void StageSize(out int pWidth, out int pHeight);
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyStage([In] int hdc, [In] int x, [In] int y, [In] int w, [In] int h);
        [DispId(0x2e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string ShockwaveVersion([In, MarshalAs(UnmanagedType.BStr)] string Component);
        /// <summary>
        /// These add_ and remove_ pairs implement _ShockwaveEvents_Event; their bodies also come
        /// from the runtime, not from this code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Progress(_ShockwaveEvents_ProgressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Progress(_ShockwaveEvents_ProgressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler);
    }

    /// <summary>
    /// Wrapper class for the installer control; FCanCreate marks it as creatable, and it shares its
    /// GUID with SwInstallerCtl.
    /// </summary>
    [Guid("4DB2E429-B905-479A-9EFF-F7CBD9FD52DE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class SwInstallerCtlClass : ISwInstallerCtl, SwInstallerCtl
    {
        /// <summary>
        /// IDs match ISwInstallerCtl so both paths reach the same COM method.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetInstallerMessage([MarshalAs(UnmanagedType.BStr)] string message);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetInstallerProgress(int progress);
    }

    /// <summary>
    /// Exposes the four events as add_/remove_ method pairs that take delegates. It shares its GUID
    /// with _ShockwaveEvents; _ShockwaveEvents_EventProvider implements it on top of connection
    /// points.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("166B1BC9-3F9C-11CF-8075-444553540000")]
    public interface _ShockwaveEvents_Event
    {
        /// <summary>
        /// Each add_ method pairs with the remove_ method that follows, which must receive an equal
        /// delegate to detach it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void add_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void remove_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void add_Progress(_ShockwaveEvents_ProgressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void remove_Progress(_ShockwaveEvents_ProgressEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void add_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void remove_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void add_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void remove_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler);
    }

    internal sealed partial class _ShockwaveEvents_EventProvider : _ShockwaveEvents_Event, IDisposable
    {
        /// <summary>
        /// Comes from the constructor argument; Init queries it again after every full disconnect.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sinks currently advised. It is null before the first add_ and after the last sink is
        /// removed, and the remove_ methods treat null as nothing subscribed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Connection point for _ShockwaveEvents; null means Init must run before the next Advise.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        public _ShockwaveEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException when container does not implement
            // IConnectionPointContainer, so a wrong argument fails here rather than at the first
            // subscription.
            this.m_ConnectionPointContainer = (IConnectionPointContainer) container;
        }

        public void add_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler)
        {
            // Locking on this serializes every add_ and remove_ call, since all of them share the
            // connection point and the sink list.
            Monitor.Enter(this);
            try
            {
                // Connects lazily: the first add_ after construction, or after the last sink was
                // removed, runs Init.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink on every call means adding the same handler twice advises two sinks
                // and delivers the event twice; one remove_ call then takes away only one of them.
                _ShockwaveEvents_SinkHelper item = new _ShockwaveEvents_SinkHelper();
                int pdwCookie = 0;
                // If Advise throws, the finally block still releases the lock and the list is left
                // untouched.
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                // Stored so the matching remove_ call can Unadvise this sink.
                item.m_dwCookie = pdwCookie;
                item.m_ExternalEventDelegate = handler;
                // The list keeps the sink reachable on the managed side for as long as it stays
                // advised.
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                // Runs on every path, including exceptions from Init or Advise, so the monitor
                // never stays held.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_ExternalEvent; only the delegate field filled on the sink differs.
        /// </summary>
        public void add_Progress(_ShockwaveEvents_ProgressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }

                _ShockwaveEvents_SinkHelper item = new _ShockwaveEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                item.m_ProgressDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_ExternalEvent, filling the ReadyStateChange field.
        /// </summary>
        public void add_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }

                _ShockwaveEvents_SinkHelper item = new _ShockwaveEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                item.m_ReadyStateChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_ExternalEvent, filling the SetStatus field.
        /// </summary>
        public void add_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }

                _ShockwaveEvents_SinkHelper item = new _ShockwaveEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                item.m_SetStatusDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Runs Finalize directly, then GC.SuppressFinalize tells the garbage collector not to run
        /// it again later.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Called only with the lock held and the connection point null; it replaces both the
        /// connection point and the sink list.
        /// </summary>
        private void Init()
        {
            IConnectionPoint ppCP = null;
            // The IID comes from the Guid attribute on _ShockwaveEvents.
            Guid riid = typeof(_ShockwaveEvents).GUID;
            // If the container has no connection point for that IID, the call throws and the
            // exception leaves the add_ method that called Init.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = ppCP;
            // A fresh empty list; any earlier list was already discarded when the last sink was
            // removed.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Detaches the first sink whose ExternalEvent delegate equals handler; a handler that
        /// matches nothing leaves everything as it was.
        /// </summary>
        public void remove_ExternalEvent(_ShockwaveEvents_ExternalEventEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means nothing is subscribed, so the call returns without touching
                // the connection point.
                if (this.m_aEventSinkHelpers != null)
                {
                    _ShockwaveEvents_SinkHelper helper;
                    // count is the size before any removal; the loop breaks right after its one
                    // RemoveAt, so the stale bound is never used for further indexing.
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    while (i < count)
                    {
                        helper = (_ShockwaveEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        // Delegate Equals compares target and method, so a delegate newly built
                        // from the same instance method still matches; sinks for other events hold
                        // null here and are skipped.
                        if ((helper.m_ExternalEventDelegate != null) && helper.m_ExternalEventDelegate.Equals(handler))
                        {
                            // Taking the sink out of the list and then unadvising its cookie stops
                            // the connection point from calling it again.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count <= 1 means the list is now empty: with one sink, count is 1
                            // and RemoveAt leaves 0, so the connection point is released and both
                            // fields reset, making the next add_ call Init again.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only the first matching sink is removed, even when duplicates exist.
                            break;
                        }
                        i++;
                    }
                }
            }
            finally
            {
                // Releases the lock on every path, including a failing Unadvise.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and teardown as remove_ExternalEvent, matching on the Progress delegate.
        /// </summary>
        public void remove_Progress(_ShockwaveEvents_ProgressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    _ShockwaveEvents_SinkHelper helper;
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    while (i < count)
                    {
                        helper = (_ShockwaveEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_ProgressDelegate != null) && helper.m_ProgressDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and teardown as remove_ExternalEvent, matching on the ReadyStateChange
        /// delegate.
        /// </summary>
        public void remove_ReadyStateChange(_ShockwaveEvents_ReadyStateChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    _ShockwaveEvents_SinkHelper helper;
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    while (i < count)
                    {
                        helper = (_ShockwaveEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_ReadyStateChangeDelegate != null) && helper.m_ReadyStateChangeDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and teardown as remove_ExternalEvent, matching on the SetStatus delegate.
        /// </summary>
        public void remove_SetStatus(_ShockwaveEvents_SetStatusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    _ShockwaveEvents_SinkHelper helper;
                    int count = this.m_aEventSinkHelpers.Count;
                    int i = 0;
                    while (i < count)
                    {
                        helper = (_ShockwaveEvents_SinkHelper) this.m_aEventSinkHelpers[i];
                        if ((helper.m_SetStatusDelegate != null) && helper.m_SetStatusDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
