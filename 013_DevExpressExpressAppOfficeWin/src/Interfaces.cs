/*
 * Model extensions for rich text editing: a hidden string slot for a bar manager layout, and a
 * per-member DocumentStorageFormat setting. RichTextPropertyEditor reads that setting for string
 * properties to choose RTF or HTML storage.
 */
namespace DevExpress.ExpressApp.Office.Win {
    using DevExpress.ExpressApp.Model;
    using DevExpress.XtraRichEdit;
    using DevExpress.ExpressApp.Win.SystemModule;
    using DevExpress.ExpressApp;
    using System.ComponentModel;

    public interface IModelBarManagerLayout {
        [Browsable(false)]
        string BarManagerLayout { get; set; }
    }
    /// <summary>
    /// Chosen per string member; byte[] members ignore it and are always stored as OpenXml.
    /// </summary>
    public enum DocumentStorageFormat {
        Rtf,
        Html
    }

    public interface IModelRichTextFormatSettings : IModelNode {
        [ModelBrowsable(typeof(RichTextPropertyEditorStorageFormatCalculator))]
        [Category("RichEdit Settings")]
        [DXDescription("DevExpress.ExpressApp.Office.Win.IModelRichTextFormatSettings,DocumentStorageFormat")]
        DocumentStorageFormat DocumentStorageFormat { get; set; }
    }
}
