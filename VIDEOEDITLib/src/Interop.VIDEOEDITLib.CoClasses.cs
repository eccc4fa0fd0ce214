/*
 * Declares the creatable coclass interfaces of the library and the managed event interface of the
 * editing control. Each coclass interface pairs a Guid with a CoClass type, so C# code can write
 * new on the interface and get the COM class. The event provider turns subscriptions made through
 * _DVideoEditEvents_Event into add_ and remove_ calls, and its Finalize drops all advised sinks
 * and the connection point at once.
 */
namespace VIDEOEDITLib {


    /// <summary>
    /// Coclass interfaces: each carries the Guid of its dispatch interface and names the class
    /// that COM creates for it.
    /// </summary>
    [System.Runtime.InteropServices.Guid("7B767626-7643-484B-B1F3-23B6C09E8D7C")]
    [System.Runtime.InteropServices.CoClass(typeof(VideoEditClass))]
    [System.Runtime.InteropServices.ComImport()]
    public interface VideoEdit : _DVideoEdit, _DVideoEditEvents_Event {
    }

    /// <summary>
    /// With ComImport and CoClass together, new AudioCompressors() creates an AudioCompressorsClass
    /// and casts it to this interface. The same holds for the three interfaces below.
    /// </summary>
    [System.Runtime.InteropServices.Guid("C2E365A1-483E-4111-9702-F349B07623E0")]
    [System.Runtime.InteropServices.CoClass(typeof(AudioCompressorsClass))]
    [System.Runtime.InteropServices.ComImport()]
    public interface AudioCompressors : IAudioCompressors {
    }

    [System.Runtime.InteropServices.Guid("7A89DAA0-62F8-4252-880F-365E0A518A26")]
    [System.Runtime.InteropServices.CoClass(typeof(TransitionsClass))]
    [System.Runtime.InteropServices.ComImport()]
    public interface Transitions : ITransitions {
    }

    [System.Runtime.InteropServices.Guid("4D2B185F-005D-4151-AEFD-8F7E1161C636")]
    [System.Runtime.InteropServices.CoClass(typeof(VideoCompressorsClass))]
    [System.Runtime.InteropServices.ComImport()]
    public interface VideoCompressors : IVideoCompressors {
    }

    [System.Runtime.InteropServices.Guid("615D8560-2CB6-49AA-A4FC-67E36E2BBD92")]
    [System.Runtime.InteropServices.CoClass(typeof(WMVProfilesClass))]
    [System.Runtime.InteropServices.ComImport()]
    public interface WMVProfiles : IWMVProfiles {
    }

    /// <summary>
    /// Managed events of the control; subscriptions go to _DVideoEditEvents_EventProvider, which
    /// advises one sink helper per handler on the _DVideoEditEvents connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(_DVideoEditEvents), typeof(_DVideoEditEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DVideoEditEvents_Event {
        event _DVideoEditEvents_CompleteEventHandler Complete;
        event _DVideoEditEvents_ProcessingEventHandler Processing;
        event _DVideoEditEvents_OnPlayingEventHandler OnPlaying;
    }

    sealed partial class _DVideoEditEvents_EventProvider {

        /// <summary>
        /// These are explicit implementations, so the events are reached only through a
        /// _DVideoEditEvents_Event reference. Each accessor hands the delegate to the provider's
        /// add_ or remove_ method for that event.
        /// </summary>
        event _DVideoEditEvents_CompleteEventHandler _DVideoEditEvents_Event.Complete {
            add { this.add_Complete(value); }
            remove { this.remove_Complete(value); }
        }

        event _DVideoEditEvents_ProcessingEventHandler _DVideoEditEvents_Event.Processing {
            add { this.add_Processing(value); }
            remove { this.remove_Processing(value); }
        }

        event _DVideoEditEvents_OnPlayingEventHandler _DVideoEditEvents_Event.OnPlaying {
            add { this.add_OnPlaying(value); }
            remove { this.remove_OnPlaying(value); }
        }

        /// <summary>
        /// Detaches every sink that is still advised and lets go of the connection point, as the
        /// remove_ methods do for one sink.
        /// </summary>
        public void Finalize() {
            // Locking the provider itself keeps the walk over the sink list from overlapping with
            // other code that locks the same object. The finally releases the lock even when
            // Unadvise throws.
            System.Threading.Monitor.Enter(this);
            try {
                // Both fields are cleared at the end, so a second call finds no connection point
                // and does nothing.
                if (this.m_ConnectionPoint != null) {
                    foreach (_DVideoEditEvents_SinkHelper tmpSinkHelper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                    }
                    // Releasing the wrapper drops this provider's reference to the connection
                    // point before the field is cleared.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
