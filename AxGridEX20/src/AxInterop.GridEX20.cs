#pragma warning disable 1591

namespace AxGridEX20 {
    
    
    /// <summary>
    ///Implements all event handlers for the preview control
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxGEXPreviewEventMulticaster : GridEX20.__GEXPreview {
        
        /// <summary>
        /// All notifications are raised through this control. It is set only in the constructor and
        /// never replaced here.
        /// </summary>
        private AxGEXPreview parent;
        
        public AxGEXPreviewEventMulticaster(AxGEXPreview parent){
            this.parent = parent;
        }
        
        /// <summary>
        /// Raise Event to notify the close action
        /// </summary>
        public virtual void OnCloseClick() {
            System.EventArgs e = new System.EventArgs();
            // The host control, not this object, is passed as sender, so application handlers see
            // the control they subscribed to. Every handler below follows the same rule.
            parent.RaiseOnOnCloseClick(parent, e);
        }
        
        /// <summary>
        /// Raise Event OnPrintClick
        /// </summary>
        public virtual void OnPrintClick(GridEX20.JSRetBoolean usePrintSetupDlg) {
            // The usePrintSetupDlg argument is handed to handlers unchanged inside the event args.
            __GEXPreview_OnPrintClickEvent e = new __GEXPreview_OnPrintClickEvent(usePrintSetupDlg);
            parent.RaiseOnOnPrintClick(parent, e);
        }
        
        /// <summary>
        /// Raise event to notify before start paginating
        /// </summary>
        public virtual void BeforePaginating() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnBeforePaginating(parent, e);
        }
        
        /// <summary>
        /// Raise event to notify After finish paginating
        /// </summary>
        public virtual void AfterPaginating() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnAfterPaginating(parent, e);
        }
        
        /// <summary>
        /// Raise event to notify the zoom has changed
        /// </summary>
        public virtual void ZoomChanged() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnZoomChanged(parent, e);
        }
        
        /// <summary>
        /// Raise event to notify the page has changed
        /// </summary>
        public virtual void PageChanged() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnPageChanged(parent, e);
        }
    }
}
#pragma warning restore 1591
