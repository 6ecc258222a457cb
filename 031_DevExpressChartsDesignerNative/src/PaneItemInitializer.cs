/*
 * Offers one creatable type, the pane property-grid model labelled with the localized new-pane
 * text.
 */
using DevExpress.Mvvm.Native;
using System.Collections.Generic;
namespace DevExpress.Charts.Designer.Native {
    public class PaneItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo> { new TypeInfo(typeof(WpfChartPanePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewPane)) };
            }
        }
        /// <summary>
        /// The requested type is ignored, since only one type is offered.
        /// </summary>
        object IInstanceInitializer.CreateInstance(TypeInfo type) {
            return new WpfChartPanePropertyGridModel();
        }
    }
}
