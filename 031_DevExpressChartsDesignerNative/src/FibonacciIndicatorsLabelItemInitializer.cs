/*
 * Offers one new-item choice, a Fibonacci indicator label model with a localized caption.
 * CreateInstance always constructs that model, whatever TypeInfo it receives.
 */
using System.Collections.Generic;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;

namespace DevExpress.Charts.Designer.Native {
    public class FibonacciIndicatorsLabelItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(FibonacciIndicatorsLabelPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewIndicatorLabel)),
                };
            }
        }
        object IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new FibonacciIndicatorsLabelPropertyGridModel();
        }
    }
}
