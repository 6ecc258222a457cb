/*
 * Event data whose settable RichEditToolbarType lets handlers choose a toolbar kind.
 */
using System;
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomizeRichEditToolbarTypeEventArgs : EventArgs {
        public RichEditToolbarType RichEditToolbarType { get; set; }
    }
}
