// Stand-in for the print preview's texts (DevExpress.XtraPrinting.Localization) that the framework's dashboards modules 012 and 056 show on export items, and the component link's preview and print dialog that the office module 013 calls.
using System;
using System.Collections.Generic;

namespace DevExpress.XtraPrinting.Localization {
    public enum PreviewStringId { ExportOption_Pdf, ExportOption_Image, ExportOption_Xls, ExportOption_Xlsx, ExportOption_Csv, ExportOption_Html, ExportOption_Rtf, ExportOption_Text }
    /// <summary>The preview's texts by id; an application may change them with SetString.</summary>
    public static class PreviewLocalizer {
        static readonly Dictionary<PreviewStringId, string> texts = new Dictionary<PreviewStringId, string> {
            { PreviewStringId.ExportOption_Pdf, "PDF File" },
            { PreviewStringId.ExportOption_Image, "Image File" },
            { PreviewStringId.ExportOption_Xls, "XLS File" },
            { PreviewStringId.ExportOption_Xlsx, "XLSX File" },
            { PreviewStringId.ExportOption_Csv, "CSV File" },
            { PreviewStringId.ExportOption_Html, "HTML File" },
            { PreviewStringId.ExportOption_Rtf, "RTF File" },
            { PreviewStringId.ExportOption_Text, "Text File" },
        };
        public static string GetString(PreviewStringId id) { return texts[id]; }
        public static void SetString(PreviewStringId id, string text) { texts[id] = text; }
    }
}

namespace DevExpress.XtraPrinting {
    public partial class PrintableComponentLink {
        /// <summary>Builds the pages of the component and shows them in the preview window.</summary>
        public void ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel lookAndFeel) {
            CreateDocument();
            new PrintTool(PrintingSystemBase).ShowRibbonPreview();
        }
        /// <summary>Builds the pages and prints them on the printer the user picks.</summary>
        public void PrintDlg() {
            CreateDocument();
            using(System.Drawing.Printing.PrintDocument document = PrintingSystemBase.CreatePrintDocument())
            using(var dialog = new System.Windows.Forms.PrintDialog { Document = document, UseEXDialog = true }) {
                if(dialog.ShowDialog() == System.Windows.Forms.DialogResult.OK) document.Print();
            }
        }
    }
}

namespace DevExpress.XtraPrintingLinks { internal static class NamespaceDoc { } }

namespace DevExpress.XtraPrinting {
    /// <summary>The formats a document can be exported to.</summary>
    public enum ExportTarget { Pdf, Html, Mht, Rtf, Xls, Xlsx, Csv, Text, Image, Docx }
}
