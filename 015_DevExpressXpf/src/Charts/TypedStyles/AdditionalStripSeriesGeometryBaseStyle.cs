/*
 * Strip-geometry base style links the geometry base style to the line and area geometry styles
 * that derive from it; it targets AdditionalStripSeriesGeometryBase and, like its trigger
 * extension, declares no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    #region AdditionalStripSeriesGeometryBaseStyle
    public class AdditionalStripSeriesGeometryBaseStyle : AdditionalSeriesGeometryBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(AdditionalStripSeriesGeometryBase);
        }
    }
    #endregion AdditionalStripSeriesGeometryBaseStyle
    #region AdditionalStripSeriesGeometryBaseTriggerExtension
    public class AdditionalStripSeriesGeometryBaseTriggerExtension : AdditionalSeriesGeometryBaseTriggerExtension { }
    #endregion AdditionalStripSeriesGeometryBaseTriggerExtension
}
