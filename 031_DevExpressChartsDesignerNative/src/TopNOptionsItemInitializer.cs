/*
 * Offers the three Top N option models, by count, by value and by percentage, as new-item choices
 * with localized captions. CreateInstance builds whichever one is picked through its parameterless
 * constructor, so the returned object's type equals TypeInfo.Type.
 */
using System.Collections.Generic;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;

namespace DevExpress.Charts.Designer.Native {
    public class TopNOptionsItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartCountTopNOptionsPropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.CountTopNOptions)),
                    new TypeInfo(typeof(WpfChartValueTopNOptionsPropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ValueTopNOptions)),
                    new TypeInfo(typeof(WpfChartPercentageTopNOptionsPropertyGridModel),ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PercentageTopNOptions)),
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return System.Activator.CreateInstance(type.Type);
        }
    }
}
