/*
 * Adds a CustomHeight integer to the model node of rich text columns. RichTextPropertyEditor
 * copies it into the grid repository item it builds for in-place editing.
 */
namespace DevExpress.ExpressApp.Office.Win {
    using DevExpress.ExpressApp.Model;
    using DevExpress.XtraRichEdit;
    using DevExpress.ExpressApp.Editors;
    using System.ComponentModel;
    using DevExpress.ExpressApp.Win.SystemModule;

    public interface IModelRichTextColumn : IModelColumn {
        [ModelBrowsable(typeof(RichTextPropertyEditorCalculator))]
        [Category("Layout")]
        [DXDescription("DevExpress.ExpressApp.Office.Win.IModelRichTextColumn,CustomHeight")]
        int CustomHeight { get; set; }
    }
}
