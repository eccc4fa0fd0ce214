namespace AxVIDEOEDITLib 
{
    /// <summary>
    /// Windows Forms host of the VideoEdit control. Mono's AxHost cannot host ActiveX, so this is a
    /// plain Control: it creates the control object by its ProgId, advises an
    /// AxVideoEditEventMulticaster on the object's _DVideoEditEvents connection point, and hands
    /// each call on to the object.
    /// </summary>
    public class AxVideoEdit : System.Windows.Forms.Control, System.ComponentModel.ISupportInitialize {
        private VIDEOEDITLib._DVideoEdit ocx;
        private AxVideoEditEventMulticaster eventMulticaster;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
        private int cookie;

        public event System.EventHandler Complete;
        public event _DVideoEditEvents_ProcessingEventHandler Processing;
        public event _DVideoEditEvents_OnPlayingEventHandler OnPlaying;

        public AxVideoEdit() {
            this.ocx = (VIDEOEDITLib._DVideoEdit)Microsoft.VisualBasic.Interaction.CreateObject("VIDEOEDITLib.VideoEdit");
            this.eventMulticaster = new AxVideoEditEventMulticaster(this);
            System.Guid iid = typeof(VIDEOEDITLib._DVideoEditEvents).GUID;
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)this.ocx).FindConnectionPoint(ref iid, out this.connectionPoint);
            this.connectionPoint.Advise(this.eventMulticaster, out this.cookie);
        }

        /// <summary>
        /// The designer's saved state of the control; kept as it is given.
        /// </summary>
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public virtual string LicenseKey {
            get { return this.ocx.LicenseKey; }
            set { this.ocx.LicenseKey = value; }
        }

        public virtual void InitControl() {
            this.ocx.InitControl();
        }

        public virtual bool AddVideo(string strFile, double iVideoStart, double iVideoStop, short iStretchMode) {
            return this.ocx.AddVideo(strFile, iVideoStart, iVideoStop, iStretchMode);
        }

        public virtual bool Preview() {
            return this.ocx.Preview();
        }

        public virtual bool Save(string strFileName) {
            return this.ocx.Save(strFileName);
        }

        public void BeginInit() {
        }

        public void EndInit() {
        }

        internal void RaiseOnComplete(object sender, System.EventArgs e) {
            if (this.Complete != null) {
                this.Complete(sender, e);
            }
        }

        internal void RaiseOnProcessing(object sender, _DVideoEditEvents_ProcessingEvent e) {
            if (this.Processing != null) {
                this.Processing(sender, e);
            }
        }

        internal void RaiseOnOnPlaying(object sender, _DVideoEditEvents_OnPlayingEvent e) {
            if (this.OnPlaying != null) {
                this.OnPlaying(sender, e);
            }
        }

        protected override void Dispose(bool disposing) {
            if (disposing && this.connectionPoint != null) {
                this.connectionPoint.Unadvise(this.cookie);
                this.connectionPoint = null;
            }
            base.Dispose(disposing);
        }
    }
}
