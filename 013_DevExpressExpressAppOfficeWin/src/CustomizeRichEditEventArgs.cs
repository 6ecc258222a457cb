/*
 * Passes a RichEditControl to handlers; the constructor sets the control, and handlers cannot
 * replace it afterwards.
 */
using System;
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomizeRichEditEventArgs : EventArgs {
        public RichEditControl RichEditControl { get; private set; }

        public CustomizeRichEditEventArgs(RichEditControl richEditControl) {
            RichEditControl = richEditControl;
        }
    }
}
