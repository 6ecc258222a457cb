/*
 * Lists the five 2D pie series animations the designer can add, each with its localized caption,
 * and creates the chosen one by reflection from TypeInfo.Type. It yields the chart animation
 * objects themselves rather than property grid models, so each listed type needs a public
 * parameterless constructor.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Charts;

namespace DevExpress.Charts.Designer.Native {
    public class Pie2DSeriesAnimationItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(Pie2DZoomInAnimation), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Pie2DZoomInAnimation)),
                    new TypeInfo(typeof(Pie2DFanAnimation), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Pie2DFanAnimation)),
                    new TypeInfo(typeof(Pie2DFanZoomInAnimation), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Pie2DFanZoomInAnimation)),
                    new TypeInfo(typeof(Pie2DSpinAnimation), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Pie2DSpinAnimation)),
                    new TypeInfo(typeof(Pie2DSpinZoomInAnimation), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Pie2DSpinZoomInAnimation))};
            }
        }
        /// <summary>
        /// Each call returns a new animation object of the picked type.
        /// </summary>
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
}
