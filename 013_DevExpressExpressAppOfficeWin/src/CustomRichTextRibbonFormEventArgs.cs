/*
 * Event data carrying a RichTextRibbonForm that handlers can read or replace.
 */
using System;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomRichTextRibbonFormEventArgs : EventArgs {
        public RichTextRibbonForm RichTextRibbonForm { get; set; }
    }
}
