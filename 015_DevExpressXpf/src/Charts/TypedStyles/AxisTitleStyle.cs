/*
 * Exposes the Alignment dependency property of AxisTitle to style authors in two forms. One is a
 * typed TitleAlignment value, read and written through the inherited GetValue and SetValue. The
 * other is a MarkupExtension form handled by GetSource_ and SetSource. Both forms are keyed by the
 * same AxisTitle.AlignmentProperty.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisTitleStyle : AxisElementTitleBaseStyle {
        /// <summary>
        /// Reports AxisTitle as the type this style targets; the property key used below is a
        /// static member of that type.
        /// </summary>
        protected override Type GetTargetType() { return typeof(AxisTitle); }
        [System.ComponentModel.Category("Layout"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisTitle), "Alignment")]
        public TitleAlignment Alignment {
            get { return GetValue<TitleAlignment>(AxisTitle.AlignmentProperty, typeof(AxisTitle)); }
            set { SetValue(AxisTitle.AlignmentProperty, value); }
        }
        [System.ComponentModel.Category("Layout"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisTitle), "Alignment")]
        public System.Windows.Markup.MarkupExtension Alignment_Source {
            get { return GetSource_(AxisTitle.AlignmentProperty); }
            set { SetSource(AxisTitle.AlignmentProperty, value); }
        }
    }
}
