/*
 * Reads and writes a RichEditControl's document as RTF text; SetValue casts the value to string,
 * so a value of another type throws.
 */
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class RtfValueStorage : IValueStorage{
        public object GetValue(RichEditControl control) {
            return control.RtfText;
        }
        public void SetValue(RichEditControl control, object propertyValue) {
            control.RtfText = (string)propertyValue;
        }
    }
}
