/*
 * Offers one new-item choice, a legend property grid model with the localized new-legend caption.
 * It builds the model through its parameterless constructor, which passes a null legend model, so
 * the legend collection treats the item as a new, unbound legend.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Designer.Native;

namespace DevExpress.Charts.Designer.Native {
    public class LegendItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartLegendPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewLegend))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
}
