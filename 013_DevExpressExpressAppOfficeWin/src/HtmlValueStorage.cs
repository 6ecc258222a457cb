/*
 * Reads and writes a RichEditControl's document as HTML text; SetValue casts the value to string,
 * so a value of another type throws.
 */
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class HtmlValueStorage : IValueStorage {
        public object GetValue(RichEditControl control) {
           return control.HtmlText;
        }
        public void SetValue(RichEditControl control, object propertyValue) {
           control.HtmlText = (string)propertyValue;
        }
    }
}
