/*
 * Trigger-side counterpart of the axis title style: it exposes the same
 * AxisTitle.AlignmentProperty as a typed TitleAlignment through the inherited GetValue and
 * SetValue, but declares no MarkupExtension source form and no target-type override.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisTitleTriggerExtension : AxisElementTitleBaseTriggerExtension {
        [System.ComponentModel.Category("Layout"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisTitle), "Alignment")]
        public TitleAlignment Alignment {
            get { return GetValue<TitleAlignment>(AxisTitle.AlignmentProperty, typeof(AxisTitle)); }
            set { SetValue(AxisTitle.AlignmentProperty, value); }
        }
    }

}
