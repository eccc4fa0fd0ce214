/*
 * Receives the video-edit COM control's event callbacks and forwards each one to the owning
 * AxVideoEdit, wrapping the arguments in an event object and passing the parent as sender.
 */
namespace AxVIDEOEDITLib 
{
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxVideoEditEventMulticaster : VIDEOEDITLib._DVideoEditEvents {
        private AxVideoEdit parent;
        
        public AxVideoEditEventMulticaster(AxVideoEdit parent)  {
            this.parent = parent;
        }
        
        
        /// <summary>
        /// Complete carries no data, so an empty EventArgs is sent.
        /// </summary>
        public virtual void Complete() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnComplete(parent, e);
        }
        
        public virtual void Processing(double iCurPos, double iDuration) {
            _DVideoEditEvents_ProcessingEvent e = new _DVideoEditEvents_ProcessingEvent(iCurPos, iDuration);
            parent.RaiseOnProcessing(parent, e);
        }
        
        
        public virtual void OnPlaying(double iCurrent) {
            _DVideoEditEvents_OnPlayingEvent e = new _DVideoEditEvents_OnPlayingEvent(iCurrent);
            parent.RaiseOnOnPlaying(parent, e);
        }
    }

}
