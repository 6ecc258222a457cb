/*
 * Model setting for which menu manager a rich text editor uses. DefaultMenuManagerType is what the
 * model stores. RichTextPropertyEditor resolves Default to Ribbon or Bars from the application's
 * form style and exposes the result as a MenuManagerType.
 */
namespace DevExpress.ExpressApp.Office.Win {
    using System.ComponentModel;
    using DevExpress.ExpressApp.Editors;
    using DevExpress.ExpressApp.Model;
    using DevExpress.XtraRichEdit;

    public enum DefaultMenuManagerType {
        Default,
        Bars,
        None
    }
    public interface IModelRichTextPropertyEditorSettings : IModelNode {
        [ModelBrowsable(typeof(RichTextPropertyEditorCalculator))]
        [Category("RichEdit Settings")]
        [DXDescription("DevExpress.ExpressApp.Office.Win.IModelRichTextPropertyEditorSettings,MenuManagerType")]
        DefaultMenuManagerType MenuManagerType { get; set; }
    }
    /// <summary>
    /// Ribbon is reached either from Default when the application form style is Ribbon, or by
    /// setting RichTextPropertyEditor.MenuManagerType directly.
    /// </summary>
    public enum MenuManagerType {
        Ribbon,
        Bars,
        None
    }
}
