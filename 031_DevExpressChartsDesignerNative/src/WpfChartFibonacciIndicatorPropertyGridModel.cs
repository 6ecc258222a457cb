/*
 * Property grid models for Fibonacci indicators and their labels.
 * WpfChartFibonacciIndicatorPropertyGridModel adds the 23.6 and 76.4 level toggles and a Label
 * entry to the financial indicator properties, and UpdateInternal rebuilds the nested label model
 * whenever the indicator's label object changes. FibonacciIndicatorsLabelPropertyGridModel wraps
 * an IndicatorLabel and sends its edits through the parent's command with a "Label." path. It
 * resets font and foreground settings to the defaults of WPF's Control properties.
 */
namespace DevExpress.Charts.Designer.Native {
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Input;
    using DevExpress.Charts.Native;
    using DevExpress.Xpf.Charts;

    public abstract class WpfChartFibonacciIndicatorPropertyGridModel : WpfChartFinancialIndicatorPropertyGridModel {
        /// <summary>
        /// Cached nested model; only UpdateInternal replaces it, so it reflects the indicator's
        /// label as of the last update.
        /// </summary>
        FibonacciIndicatorsLabelPropertyGridModel label;
        /// <summary>
        /// Hides the base Indicator with a typed cast; it is null when the wrapped indicator is not
        /// a FibonacciIndicator.
        /// </summary>
        protected internal FibonacciIndicator Indicator { get { return base.Indicator as FibonacciIndicator; } }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShowLevel23_6)]
        [Category("Behavior")]
        public bool ShowLevel23_6 {
            get { return Indicator.ShowLevel23_6; }
            set { SetProperty("ShowLevel23_6", value); }
        }
        [Description("PropertyForOptions")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_ShowLevel76_4)]
        [Category("Behavior")]
        public bool ShowLevel76_4 {
            get { return Indicator.ShowLevel76_4; }
            set { SetProperty("ShowLevel76_4", value); }
        }
        [DefaultValue(null)]
        [Category("Elements")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        public FibonacciIndicatorsLabelPropertyGridModel Label {
            get { return label; }
            set { 
                // Only whether the value is null matters: a non-null value installs a fresh
                // IndicatorLabel with default settings, and null removes the label.
                IndicatorLabel label = value != null ? new IndicatorLabel() : null;
                SetProperty("Label", label); 
            }
        }
        public WpfChartFibonacciIndicatorPropertyGridModel() { }
        public WpfChartFibonacciIndicatorPropertyGridModel(WpfChartIndicatorModel indicatorModel) : base(indicatorModel) { }
        protected override void UpdateInternal() {
            base.UpdateInternal();
            // A model built by the parameterless constructor has no indicator yet, so the cached
            // label is left untouched.
            if (IndicatorModel == null || Indicator == null)
                return;
            if (Indicator.Label != null) {
                // Compares by reference: the wrapper is kept while the indicator holds the same
                // label object and is rebuilt when that instance is swapped; it reuses the
                // parent's command with the "Label." path so label edits go through the same
                // command as the indicator's own.
                if (label == null || Indicator.Label != label.Label)
                    label = new FibonacciIndicatorsLabelPropertyGridModel(IndicatorModel, Indicator.Label, SetObjectPropertyCommand, "Label.");
            } else
                label = null;
        }
    }
    public class FibonacciIndicatorsLabelPropertyGridModel : NestedTextElementPropertyGridModelBase<IndicatorLabel> {
        /// <summary>
        /// Supplied by the owning indicator model rather than created here.
        /// </summary>
        System.Windows.Input.ICommand setPropertyCommand;
        protected internal IndicatorLabel Label { get { return TextElement; } }
        protected override ICommand SetObjectPropertyCommand { get { return setPropertyCommand; } }
        [Category("Common")]
        [OptionsHeader(ChartDesignerStringIDs.OptionsIndicators_Visible)]
        [Description("PropertyForOptions")]
        public bool Visible {
            get { return Label.Visible; }
            set { SetProperty("Visible", value); }
        }
        [Category("Brushes")]
        public System.Windows.Media.Brush Background {
            get { return Label.Background; }
            set { SetProperty("Background", value); }
        }
        public FibonacciIndicatorsLabelPropertyGridModel() : this(null, null, null, string.Empty) { }
        public FibonacciIndicatorsLabelPropertyGridModel(ChartModelElement modelElement, IndicatorLabel label, ICommand setPropertyCommand, string propertyPath) : base(label, modelElement, propertyPath) {
            this.setPropertyCommand = setPropertyCommand;
        }
        /// <summary>
        /// Each reset assigns the default from the matching WPF Control dependency property
        /// metadata; for example, FontSize takes Control.FontSizeProperty's default value.
        /// </summary>
        protected override void ResetForegroundImpl() {
            this.Foreground = (System.Windows.Media.Brush)System.Windows.Controls.Control.ForegroundProperty.DefaultMetadata.DefaultValue;
        }
        protected override void ResetFontSizeImpl() {
            this.FontSize = (double)System.Windows.Controls.Control.FontSizeProperty.DefaultMetadata.DefaultValue;
        }
        protected override void ResetFontStretchImpl() {
            this.FontStretch = (System.Windows.FontStretch)System.Windows.Controls.Control.FontStretchProperty.DefaultMetadata.DefaultValue;
        }
        protected override void ResetFontWeightImpl() {
            this.FontWeight = (System.Windows.FontWeight)System.Windows.Controls.Control.FontWeightProperty.DefaultMetadata.DefaultValue;
        }
        protected override void ResetFontStyleImpl() {
            this.FontStyle = (System.Windows.FontStyle)System.Windows.Controls.Control.FontStyleProperty.DefaultMetadata.DefaultValue;
        }
        protected override void ResetFontFamilyImpl() {
            this.FontFamily = (System.Windows.Media.FontFamily)System.Windows.Controls.Control.FontFamilyProperty.DefaultMetadata.DefaultValue;
        }
    }
}
