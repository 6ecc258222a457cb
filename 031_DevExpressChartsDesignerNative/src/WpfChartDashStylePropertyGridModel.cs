/*
 * Presents a line style's dash style as editable dashes and an offset in the property grid. The
 * constructor takes the line style from its model and runs UpdateInternal. That method copies the
 * dash style's dashes into a collection and its offset into a field, and sets the collection to
 * null when there is no dash style. Setting Offset builds a new dash style from the current dashes
 * and the new offset, then assigns a new model wrapping it to the line style model.
 */
using DevExpress.Xpf.Charts;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Input;
using System.Windows.Media;
namespace DevExpress.Charts.Designer.Native {
    public partial class WpfChartDashStylePropertyGridModel : NestedElementPropertyGridModelBase {
        readonly ICommand setPropertyCommand;
        readonly LineStyle lineStyle;
        readonly WpfChartLineStylePropertyGridModel lineStyleModel;
        DashesPropertyGridModelCollection dashes;
        double offset;
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        /// <summary>
        /// Reads the stored line style, so it shows the value before the edits held here.
        /// </summary>
        internal DashStyle DashStyle { get { return lineStyle.DashStyle; } }
        /// <summary>
        /// Builds a new dash style from the edited dashes and offset each time it is read.
        /// </summary>
        internal DashStyle ActualDashStyle { get { return new DashStyle((IEnumerable<double>)Dashes, Offset); } }
        [TypeConverter(typeof(ExpandableObjectConverter)), Category("Elements")]
        public DashesPropertyGridModelCollection Dashes { get { return dashes; } }
        [Category("Common")]
        public double Offset {
            get { return offset; }
            set {
                offset = value;
                // Assigns a whole new model instead of changing this one, so the line style
                // model's DashStyle setter sees the change.
                lineStyleModel.DashStyle = new WpfChartDashStylePropertyGridModel(ActualDashStyle);
            }
        }
        public WpfChartDashStylePropertyGridModel() : this((DashStyle)null) { }
        public WpfChartDashStylePropertyGridModel(ChartModelElement modelElement, WpfChartLineStylePropertyGridModel lineStyleModel, ICommand setPropertyCommand, string propertyPath) : base(modelElement, propertyPath) {
            this.lineStyleModel = lineStyleModel;
            this.lineStyle = lineStyleModel.LineStyle;
            this.setPropertyCommand = setPropertyCommand;
            UpdateInternal();
        }
        protected override void UpdateInternal() {
            base.UpdateInternal();
            if(DashStyle != null) {
                this.dashes = new DashesPropertyGridModelCollection(DashStyle.Dashes, this.lineStyleModel, this);
                this.offset = DashStyle.Offset;
            }
            else
                this.dashes = null;
        }
    }
}
