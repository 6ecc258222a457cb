/*
 * Exposes the title alignment and below-line flag of the constant line currently selected in the
 * chart model. While that line has no title, the getters return near alignment and false. Each
 * setter first creates a hidden title and then writes its value to it. The title is looked up
 * again through the selection on every access, so no title reference is stored here.
 */
using System.ComponentModel;
using DevExpress.Xpf.Charts;
namespace DevExpress.Charts.Designer.Native {
    public class WpfChartConstantLineTitleOptionsPropertyGridModel : WpfChartTitleOptionsPropertyGridModelBase {
        readonly WpfChartModel chartModel;
        WpfChartConstantLinePropertyGridModel ConstantLineModel {
            // This is null when the selected property grid model is not a constant line model.
            get { return chartModel.SelectedModel.PropertyGridModel as WpfChartConstantLinePropertyGridModel; }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsConstantLine_Alignment)]
        public ConstantLineTitleAlignment Alignment {
            // The cast holds because CreateTitleIfNecessary only ever creates a constant line
            // title.
            get { return TitleModel == null ? ConstantLineTitleAlignment.Near : ((WpfChartConstantLineTitlePropertyGridModel)TitleModel).Alignment; }
            set {
                CreateTitleIfNecessary();
                ((WpfChartConstantLineTitlePropertyGridModel)TitleModel).Alignment = value;
            }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsConstantLine_ShowBelowLine)]
        public bool ShowBelowLine {
            get { return TitleModel == null ? false : ((WpfChartConstantLineTitlePropertyGridModel)TitleModel).ShowBelowLine; }
            set {
                CreateTitleIfNecessary();
                ((WpfChartConstantLineTitlePropertyGridModel)TitleModel).ShowBelowLine = value;
            }
        }
        protected override WpfChartTitleBasePropertyGridModel TitleModel { get { return ConstantLineModel.Title; } }
        public WpfChartConstantLineTitleOptionsPropertyGridModel(WpfChartModel chartModel) : base() { this.chartModel = chartModel; }
        protected override void CreateTitleIfNecessary() {
            if(TitleModel == null) {
                ConstantLineModel.Title = new WpfChartConstantLineTitlePropertyGridModel();
                // The new title starts hidden, so changing one option does not make the title
                // appear.
                TitleModel.Visible = false;
            }
        }
    }
}
