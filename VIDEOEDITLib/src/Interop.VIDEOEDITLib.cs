/*
 * Declares the managed view of a COM video-editing component, letting .NET code create it, call
 * its members and receive its events. VideoEditClass is the main control. AudioCompressorsClass,
 * TransitionsClass and VideoCompressorsClass, with the dispatch interfaces they implement, pair
 * string lookups with short-keyed lookups. Events flow the other way. A handler added through
 * _DVideoEditEvents_EventProvider gets its own _DVideoEditEvents_SinkHelper, which is advised on
 * the component's connection point and forwards callbacks to that one delegate. The provider keeps
 * the connection point and its list of sinks as shared state under a lock on itself, and sets both
 * up lazily on the first add.
 */
namespace VIDEOEDITLib {


    /// <summary>
    /// Members carry the implicit values 0 through 11 in declaration order, and AddEffect passes
    /// the chosen member to the component as that integer. Reordering or inserting members
    /// therefore changes which number the component receives.
    /// </summary>
    public enum MYEFFECT{
        Effect_blur,
        Effect_Brightness,
        Effect_Fade,
        Effect_FilmAging,
        Effect_filter,
        Effect_Mirror_Horizontal_and_Grayscale,
        Effect_Pixelate,
        Effect_Color_Blance,
        Effect_Mirror_Horizontal,
        /// <summary>
        /// Worked value: counting from Effect_blur at 0, Effect_Rotate_90 is 9, Effect_Rotate_180
        /// is 10 and Effect_Rotate_270 is 11.
        /// </summary>
        Effect_Rotate_90,
        Effect_Rotate_180,
        Effect_Rotate_270,
    }

    /// <summary>
    /// Implements the event interface that the component calls back on. Each instance is advised
    /// separately, and the add method that creates it sets only one of its three delegates, so it
    /// forwards a single event kind. Calls for the other two events hit null delegates and are
    /// ignored.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DVideoEditEvents_SinkHelper : _DVideoEditEvents {
        /// <summary>
        /// Set only by add_Complete. It stays null in sinks made for Processing or OnPlaying, and
        /// the remove methods use that null to skip those sinks.
        /// </summary>
        public _DVideoEditEvents_CompleteEventHandler m_CompleteDelegate;
        public _DVideoEditEvents_ProcessingEventHandler m_ProcessingDelegate;
        public _DVideoEditEvents_OnPlayingEventHandler m_OnPlayingDelegate;
        /// <summary>
        /// Holds the cookie returned by IConnectionPoint.Advise for this sink. The remove methods
        /// hand it back to Unadvise to end this sink's subscription.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Invoked by the component when it raises Complete. The null check covers sinks built for
        /// other events. It also covers the moment between Advise and the assignment of the
        /// delegate in add_Complete, when a callback finds nothing to run.
        /// </summary>
        public void Complete() {
            if (this.m_CompleteDelegate != null) {
                this.m_CompleteDelegate();
            }
        }
        
        /// <summary>
        /// Passes the component's two double arguments straight to the handler, in the same order,
        /// without changing them.
        /// </summary>
        public void Processing(double a, double b) {
            if (this.m_ProcessingDelegate != null) {
                this.m_ProcessingDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Forwards the single double argument of the component's OnPlaying callback to the
        /// handler. Sinks whose m_OnPlayingDelegate is null do nothing.
        /// </summary>
        public void OnPlaying(double a) {
            if (this.m_OnPlayingDelegate != null) {
                this.m_OnPlayingDelegate(a);
            }
        }
        
        /// <summary>
        /// Internal, so sinks are created only inside this assembly, in practice by the provider's
        /// add methods. It starts with no cookie and no delegates until Advise succeeds and the
        /// caller fills them in.
        /// </summary>
        internal _DVideoEditEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_CompleteDelegate = null;
            this.m_ProcessingDelegate = null;
            this.m_OnPlayingDelegate = null;
        }
    }
    
    sealed partial class _DVideoEditEvents_EventProvider : _DVideoEditEvents_Event, System.IDisposable {
        /// <summary>
        /// Source of the connection point. It is cast from the object passed to the constructor and
        /// is only read later by Init. It and the two fields below are guarded by Monitor locks on
        /// this provider instance.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One entry per live subscription, in the order added. It is null both before the first
        /// add and after the last remove, and it is rebuilt by Init.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means "not connected": every add method checks it and calls Init first. The remove
        /// methods reset it to null after releasing it when the last sink goes.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the event source interface and starts an empty sink
        /// list. tmpIID is the IID of _DVideoEditEvents, which the component exposes.
        /// If the lookup throws, m_ConnectionPoint stays null, and the next add tries again.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
            // Takes the IID from the interop type's Guid attribute, so the lookup asks for the
            // interface named in VideoEditClass's ComSourceInterfaces.
            System.Guid tmpIID = typeof(_DVideoEditEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // A fresh list replaces any earlier one. Init runs only while m_ConnectionPoint is
            // null, which happens before the first add or after the last remove nulled both
            // fields.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call creates and advises a new sink, even for a delegate already subscribed. Adding
        /// the same handler twice makes two sinks, so it runs twice per event until both are
        /// removed.
        /// </summary>
        public void add_Complete(_DVideoEditEvents_CompleteEventHandler obj) {
            // Locks on the provider itself so that concurrent adds and removes cannot interleave
            // their changes to the list and the connection point.
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                // A separate sink per handler gives each subscription its own cookie, which lets
                // one handler be removed without disturbing the others.
                _DVideoEditEvents_SinkHelper tmpSinkHelper = new _DVideoEditEvents_SinkHelper();
                int tmpCookie;
                // If Advise throws, the exception leaves the method before the sink is stored, so
                // the list holds only sinks that were actually advised. The finally block still
                // releases the lock.
                this.m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
                tmpSinkHelper.m_dwCookie = tmpCookie;
                tmpSinkHelper.m_CompleteDelegate = obj;
                // The list is what the remove methods search. A sink that is advised but missing
                // from the list could never be unadvised.
                this.m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Does nothing when no sink matches, including when the list is null because nothing was
        /// ever added or everything was removed. Only the first matching sink is removed, so a
        /// handler added twice needs two removes.
        /// </summary>
        public void remove_Complete(_DVideoEditEvents_CompleteEventHandler obj) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    // The count is taken before the loop and before RemoveAt. It stays valid here
                    // because the loop breaks right after removing, and the check below reads it
                    // as "sinks present before this removal".
                    int tmpCount = this.m_aEventSinkHelpers.Count;
                    int i;
                    for (i = 0; i < tmpCount; i++) {
                        _DVideoEditEvents_SinkHelper tmpSinkHelper = ((_DVideoEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Delegate.Equals compares target and method, so a new delegate built from
                        // the same method on the same object matches the one that was added.
                        if (tmpSinkHelper.m_CompleteDelegate != null && tmpSinkHelper.m_CompleteDelegate.Equals(obj)) {
                            // The sink leaves the list before Unadvise runs. If Unadvise throws,
                            // the exception propagates with the entry already gone.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                            // Worked case: with two sinks, tmpCount is 2 and only the cookie is
                            // unadvised. Removing the last one then sees tmpCount 1, releases the
                            // connection point's runtime wrapper and nulls both fields, so the
                            // next add calls Init again.
                            if (tmpCount <= 1) {
                                // Marshal.ReleaseComObject drops this runtime-callable wrapper's
                                // reference to the connection point. The field is nulled right
                                // after so it is not used again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same pattern as add_Complete, except the sink's m_ProcessingDelegate is set instead:
        /// lazy Init, one advised sink per call, and the sink stored only after Advise succeeds.
        /// </summary>
        public void add_Processing(_DVideoEditEvents_ProcessingEventHandler obj) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                _DVideoEditEvents_SinkHelper tmpSinkHelper = new _DVideoEditEvents_SinkHelper();
                int tmpCookie;
                this.m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
                tmpSinkHelper.m_dwCookie = tmpCookie;
                tmpSinkHelper.m_ProcessingDelegate = obj;
                this.m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on m_ProcessingDelegate. As in remove_Complete, removing the last sink of any
        /// kind tears down the shared connection point and sink list.
        /// </summary>
        public void remove_Processing(_DVideoEditEvents_ProcessingEventHandler obj) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int tmpCount = this.m_aEventSinkHelpers.Count;
                    int i;
                    for (i = 0; i < tmpCount; i++) {
                        _DVideoEditEvents_SinkHelper tmpSinkHelper = ((_DVideoEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Sinks made for Complete or OnPlaying have a null m_ProcessingDelegate
                        // and are skipped, even if the same delegate object was passed there.
                        if (tmpSinkHelper.m_ProcessingDelegate != null && tmpSinkHelper.m_ProcessingDelegate.Equals(obj)) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                            // The threshold counts all sinks, whatever their event kind. The
                            // connection is released only when this Processing sink was the only
                            // subscription left.
                            if (tmpCount <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same pattern as the other add methods, filling m_OnPlayingDelegate. It shares one
        /// connection point and one sink list with Complete and Processing subscriptions.
        /// </summary>
        public void add_OnPlaying(_DVideoEditEvents_OnPlayingEventHandler obj) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                _DVideoEditEvents_SinkHelper tmpSinkHelper = new _DVideoEditEvents_SinkHelper();
                int tmpCookie;
                this.m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
                tmpSinkHelper.m_dwCookie = tmpCookie;
                tmpSinkHelper.m_OnPlayingDelegate = obj;
                this.m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on m_OnPlayingDelegate. It releases the connection point only when the sink
        /// being removed was the last of all subscriptions.
        /// </summary>
        public void remove_OnPlaying(_DVideoEditEvents_OnPlayingEventHandler obj) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int tmpCount = this.m_aEventSinkHelpers.Count;
                    int i;
                    for (i = 0; i < tmpCount; i++) {
                        _DVideoEditEvents_SinkHelper tmpSinkHelper = ((_DVideoEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (tmpSinkHelper.m_OnPlayingDelegate != null && tmpSinkHelper.m_OnPlayingDelegate.Equals(obj)) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                            if (tmpCount <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only stores the container. No connection point is looked up until the first add method
        /// calls Init. The cast throws InvalidCastException if the object does not expose
        /// IConnectionPointContainer.
        /// </summary>
        public _DVideoEditEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalizer's cleanup on demand and then tells the garbage collector not to run
        /// the finalizer again for this instance.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Creatable COM class: with ComImport and this Guid, constructing it with new makes the
    /// runtime create the component object by that CLSID and wrap it. The extern members below have
    /// no managed body and forward to the component.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("B7750E58-0847-4D7F-84B0-7C3FE8343533")]
    [System.Runtime.InteropServices.ComImport()]
    public class AudioCompressorsClass : IAudioCompressors, AudioCompressors {
        
        /// <summary>
        /// Takes a BStr name and returns a short. Paired with FindAudioCompressorName, which goes
        /// from a short back to a BStr, so the two map between names and short values held by the
        /// component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern short FindAudioCompressor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        /// <summary>
        /// The return value is marshaled from a BStr into a managed string. Which shorts are
        /// accepted is decided by the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string FindAudioCompressorName(short index);
    }

    /// <summary>
    /// Dispatch-only interface: calls go through IDispatch, and the DispIdAttribute values, not the
    /// member order, pick the member invoked. Changing a DispId retargets the call.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("C2E365A1-483E-4111-9702-F349B07623E0")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IAudioCompressors {
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FindAudioCompressor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FindAudioCompressorName(short index);
    }

    /// <summary>
    /// Same name-to-short and short-to-name shape as IAudioCompressors, for the lookup that
    /// TransitionsClass implements.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("7A89DAA0-62F8-4252-880F-365E0A518A26")]
    [System.Runtime.InteropServices.ComImport()]
    public interface ITransitions {
        
        /// <summary>
        /// The short returned here has the same type as the first parameter of
        /// VideoEditClass.AddTransition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FindTransition([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FindTransitionName(short index);
    }

    /// <summary>
    /// Adds a third member at DispId 4 to the name and short lookups: ShowPropertyPage takes a
    /// short and returns a bool.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("4D2B185F-005D-4151-AEFD-8F7E1161C636")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IVideoCompressors {
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FindVideoCompressor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FindVideoCompressorName(short index);
        
        /// <summary>
        /// Takes the same short type that FindVideoCompressor returns and reports the outcome as a
        /// bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool ShowPropertyPage(short iIndex);
    }

    /// <summary>
    /// Four dispatch members. FindWMVProfile maps a BStr to a short, and the other three each take
    /// a short and return either a BStr or a bool.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("615D8560-2CB6-49AA-A4FC-67E36E2BBD92")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IWMVProfiles {
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        short FindWMVProfile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strProfile);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FindWMVProfileDesc(short index);
        
        /// <summary>
        /// Shares DispId-based dispatch with FindWMVProfileDesc. Both take a short and return a
        /// BStr, and only the DispId tells the two calls apart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string FindWMVProfileName(short index);
        
        /// <summary>
        /// Returns a bool for the given short. The marshaler converts the dispatch boolean result
        /// into a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsAudioOnly(short iIndex);
    }

    /// <summary>
    /// Creatable wrapper implementing ITransitions. Its DispIds 2 and 3 match the interface, so
    /// calls made through the class or the interface reach the same dispatch members.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("974295E2-B12E-4EBE-9003-DFCDEAA2B9C6")]
    [System.Runtime.InteropServices.ComImport()]
    public class TransitionsClass : ITransitions, Transitions {
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern short FindTransition([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string FindTransitionName(short index);
    }

    /// <summary>
    /// Creatable wrapper implementing IVideoCompressors with the same three DispIds, 2, 3 and 4, as
    /// the interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("1D2B458E-8F0B-491B-83BA-80727867F9B1")]
    [System.Runtime.InteropServices.ComImport()]
    public class VideoCompressorsClass : IVideoCompressors, VideoCompressors {
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern short FindVideoCompressor([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strName);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string FindVideoCompressorName(short index);
        
        /// <summary>
        /// Extern forwarder for the interface's DispId 4 member, taking a short and returning a
        /// bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool ShowPropertyPage(short iIndex);
    }

    /// <summary>
    /// Licensed, creatable ActiveX control. ComSourceInterfaces names _DVideoEditEvents as its
    /// event source, in the null-separated, double-null-terminated form that attribute expects.
    /// _DVideoEditEvents_EventProvider implements the same _DVideoEditEvents_Event interface,
    /// advising one sink per added handler on the component's connection point.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("5CCFD8AA-BF7F-4ECA-A86F-D35281D6AFDF")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("VIDEOEDITLib._DVideoEditEvents\0\0")]
    [System.Runtime.InteropServices.ComImport()]
    public class VideoEditClass : _DVideoEdit, VideoEdit, _DVideoEditEvents_Event {

        /// <summary>
        /// Raised through a sink's Complete callback. It takes no arguments, so a handler learns
        /// only that the callback fired.
        /// </summary>
        public virtual extern event _DVideoEditEvents_CompleteEventHandler Complete;

        /// <summary>
        /// Handlers receive the two double values that the component passes to the sink's
        /// Processing callback, unchanged and in the same order.
        /// </summary>
        public virtual extern event _DVideoEditEvents_ProcessingEventHandler Processing;

        public virtual extern event _DVideoEditEvents_OnPlayingEventHandler OnPlaying;

        /// <summary>
        /// Property at DispId 1, marshaled as a BStr in both directions. Its getter and setter are
        /// separate runtime-implemented calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string LicenseKey { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)] get; [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)] set; }
        
        /// <summary>
        /// Takes a BStr file name and reports the outcome as a bool rather than through an
        /// exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool Save([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern double GetTotalDuration();
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool Preview();
        
        /// <summary>
        /// Takes a BStr file name and a start and stop value as doubles, returning a bool.
        /// AddBgAudio at DispId 35 has the same signature but is a separate dispatch member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddAudio([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFile, double iAudioStart, double iAudioStop);
        
        /// <summary>
        /// Same signature as AddBgVideo at DispId 27. Beyond a file name and start and stop
        /// doubles, both take a short, so the only difference between the calls is the DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddVideo([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFile, double iVideoStart, double iVideoStop, short iStretchMode);
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddBgVideo([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFile, double iVideoStart, double iVideoStop, short iStretchMode);
        
        /// <summary>
        /// The short first argument has the type returned by ITransitions.FindTransition, followed
        /// by start and stop doubles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddTransition(short iTransitionID, double iStart, double iStop);
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern short GetFileHeight([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern short GetFileWidth([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern double GetFileFrameRate([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// No arguments and no return value, so any failure can show up only as an exception from
        /// the dispatch call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void InitControl();
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Stop();
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern double GetFileDuration([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddBgAudio([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFile, double iAudioStart, double iAudioStop);
        
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Pause();
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Play();
        
        /// <summary>
        /// SetPos takes a double and GetPos at DispId 39 returns a double, so the two form a set
        /// and read pair on the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void SetPos(double fPos);
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern double GetPos();
        
        /// <summary>
        /// Along with the output file name, this takes a short, an int and a short. Each is
        /// marshaled at exactly that width, so callers must fit values into those types.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool Save2Wave([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strOutputFile, short iChannels, int iSamplesPerSec, short iBitsPerSample);
        
        /// <summary>
        /// Returns a stdole.StdPicture marshaled as a COM interface. ReleasePictureBox at DispId 48
        /// accepts the same type back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern stdole.StdPicture GetFrame2Picture([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond);
        
        /// <summary>
        /// Returns a plain int rather than a picture object. GetFrameBySize2HBitmap adds an int
        /// width and height to the same inputs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern int GetFrame2HBitmap([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond);
        
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern int GetFrameBySize2HBitmap([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond, int iWidth, int iHeight);
        
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool Save2WMA([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// The MYEFFECT argument is sent as its integer value, for example 6 for Effect_Pixelate.
        /// It is followed by start and stop doubles and four BStr parameters whose meaning is
        /// decided by the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool AddEffect(MYEFFECT iEffectID, double iStart, double iStop, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strParam1, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strParam2, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strParam3, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strParam4);
        
        /// <summary>
        /// Writes to the BStr image file path and returns a bool. The trailing short is passed
        /// through unchanged. GetFrameBySize at DispId 47 adds int width and height before it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool GetFrame([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, short iOutputFileType);
        
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern bool GetFrameBySize([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strImageFile, int iWidth, int iHeight, short iOutputFileType);
        
        /// <summary>
        /// Takes a StdPicture marshaled as an interface, the same type returned by GetFrame2Picture
        /// and GetFrameBySize2Picture.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void ReleasePictureBox([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pic);
        
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern stdole.StdPicture GetFrameBySize2Picture([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strInputFile, double iSecond, int iWidth, int iHeight, short iOutputFileType);
        
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX used by ActiveX controls for their About
        /// dialog.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void AboutBox();
    }
}
