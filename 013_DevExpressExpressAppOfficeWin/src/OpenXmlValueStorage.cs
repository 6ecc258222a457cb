/*
 * Reads and writes a RichEditControl's document as OpenXml bytes; SetValue casts the value to
 * byte[], so a value of another type throws.
 */
using DevExpress.XtraRichEdit;

namespace DevExpress.ExpressApp.Office.Win {
    public class OpenXmlValueStorage : IValueStorage {
        public object GetValue(RichEditControl control) {
            return control.OpenXmlBytes;
        }
        public void SetValue(RichEditControl control, object propertyValue) {
            control.OpenXmlBytes = (byte[])propertyValue;
        }
    }
}
