/*
 * Offers one new-item choice, a custom legend item model. Types is an iterator, so each
 * enumeration runs it again and fetches the localized caption anew. CreateInstance always builds
 * that model and ignores its argument.
 */
using System.Collections.Generic;
using System.Text;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;

namespace DevExpress.Charts.Designer.Native {
    public class CustomLegendItemInitializer : IInstanceInitializer {
        #region IInstanceInitializer
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                yield return new TypeInfo(typeof(WpfChartCustomLegendItemPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewCustomLegendItem));
            }
        }
        object IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WpfChartCustomLegendItemPropertyGridModel();
        }
        #endregion
    }
}
