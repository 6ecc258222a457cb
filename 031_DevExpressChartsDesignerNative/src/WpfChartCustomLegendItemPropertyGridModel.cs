/*
 * Property grid models for chart elements. WpfChartElementPropertyGridModelBase routes property
 * writes through a SetChartPropertyCommand on the chart model.
 * WpfChartCustomLegendItemPropertyGridModel exposes a custom legend item's Text and MarkerBrush,
 * reading them straight from the item and writing them through a
 * SetCustomLegendItemPropertyCommand bound to that item.
 */
namespace DevExpress.Charts.Designer.Native {
    using System.Windows;
    using System.Windows.Input;
    using System.Windows.Media;
    using DevExpress.Xpf.Charts;
    public abstract class WpfChartElementPropertyGridModelBase : NestedElementPropertyGridModelBase {
        readonly SetChartPropertyCommand setPropertyCommand;
        /// <summary>
        /// Derived models change properties through this command instead of assigning them
        /// directly.
        /// </summary>
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        public WpfChartElementPropertyGridModelBase(WpfChartModel chartModel, string propertyPath) : base(chartModel, propertyPath) {
            this.setPropertyCommand = new SetChartPropertyCommand(chartModel);
        }
    }
    public class WpfChartCustomLegendItemPropertyGridModel : TextElementPropertyGridModelBase<CustomLegendItem> {
        readonly SetCustomLegendItemPropertyCommand setPropertyCommand;
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        protected override string Name { get { return "Custom Legend Item"; } }
        internal CustomLegendItem CustomLegendItem { get { return base.TextElement; } }
        [System.ComponentModel.Category("Data")]
        public string Text {
            // Reading needs a non-null legend item, which an instance from the parameterless
            // constructor lacks.
            get { return CustomLegendItem.Text; }
            set { SetProperty("Text", value); }
        }
        [System.ComponentModel.Category("Appearance")]
        public Brush MarkerBrush {
            get { return CustomLegendItem.MarkerBrush; }
            set { SetProperty("MarkerBrush", value); }
        }
        /// <summary>
        /// Leaves both the chart model and the legend item null; the legend item collection treats
        /// such an item as new and runs its add command.
        /// </summary>
        public WpfChartCustomLegendItemPropertyGridModel() : this(null, null) {}
        public WpfChartCustomLegendItemPropertyGridModel(WpfChartModel chartModel, CustomLegendItem customLegendItem) : base(customLegendItem, chartModel) {
            this.setPropertyCommand = new SetCustomLegendItemPropertyCommand(chartModel, customLegendItem);
        }
    }
}
