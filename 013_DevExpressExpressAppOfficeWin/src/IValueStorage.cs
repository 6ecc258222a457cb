/*
 * Contract for moving a property value into a RichEditControl and reading the edited value back
 * out.
 */
namespace DevExpress.ExpressApp.Office.Win {
    using System.Windows.Forms;
    using DevExpress.XtraRichEdit;
    
    public interface IValueStorage {
        void SetValue(RichEditControl control, object propertyValue);
        object GetValue(RichEditControl control);
    }
}
