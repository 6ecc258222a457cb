/*
 * Gives the property grid the indicator kinds a user can add, each paired with a localized "new
 * ..." caption, and builds the one the user picks. The listed types match the ones
 * IndicatorPropertyGridModelCollection maps to add commands, so a type added here needs a matching
 * branch there.
 */
namespace DevExpress.Charts.Designer.Native {
    using System;
    using System.Collections.Generic;
    using DevExpress.Mvvm.Native;
    using DevExpress.Utils;
    using DevExpress.Xpf.Charts;

    public class IndicatorItemInitializer : IInstanceInitializer {
        /// <summary>
        /// A new list is built, and the captions are looked up again, on every read; the order of
        /// entries is the order offered.
        /// </summary>
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(WpfChartSimpleMovingAveragePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewSimpleMovingAverage)),
                    new TypeInfo(typeof(WpfChartWeightedMovingAveragePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewWeightedMovingAverage)),
                    new TypeInfo(typeof(WpfChartExponentialMovingAveragePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewExponentialMovingAverage)),
                    new TypeInfo(typeof(WpfChartTriangularMovingAveragePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewTriangularMovingAverage)),
                    new TypeInfo(typeof(WpfChartRegressionLinePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewRegressionLine)),
                    new TypeInfo(typeof(WpfChartTrendLinePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewTrendLine)),
                    new TypeInfo(typeof(WpfChartFibonacciRetracementPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewFibonacciRetracement)),
                    new TypeInfo(typeof(WpfChartFibonacciFansPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewFibonacciFans)),
                    new TypeInfo(typeof(WpfChartFibonacciArcsPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewFibonacciArcs))
                };
            }
        }
        /// <summary>
        /// Uses the type's public parameterless constructor; Activator throws
        /// MissingMethodException for a type that lacks one.
        /// </summary>
        object IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
}
