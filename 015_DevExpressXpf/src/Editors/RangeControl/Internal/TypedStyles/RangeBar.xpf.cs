/*
 * Typed style and trigger for RangeBar, extending the Control versions with RangeBar's
 * SelectionBrush. The style takes the brush directly or through SelectionBrush_Source as a
 * MarkupExtension, both keyed by RangeBar.SelectionBrushProperty. The trigger takes the brush
 * only.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.RangeControl.Internal.TypedStyles {
    /// <summary>
    /// Inherits ControlStyle's typed properties and narrows the reported target type to RangeBar.
    /// </summary>
    public class RangeBarStyle : ControlStyle {
        protected override Type GetTargetType() {
            return typeof(RangeBar);
        }

        [DXTypedStyleDescription(typeof(RangeBar), "SelectionBrush")]
        public Brush SelectionBrush
        {
            get { return GetValue<Brush>(RangeBar.SelectionBrushProperty, typeof(RangeBar)); }
            set { SetValue(RangeBar.SelectionBrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RangeBar), "SelectionBrush")]
        public MarkupExtension SelectionBrush_Source
        {
            get { return GetSource_(RangeBar.SelectionBrushProperty); }
            set { SetSource(RangeBar.SelectionBrushProperty, value); }
        }
    }

    /// <summary>
    /// Has no _Source member, unlike RangeBarStyle.
    /// </summary>
    public class RangeBarTriggerExtension : ControlTriggerExtension {


        [DXTypedStyleDescription(typeof(RangeBar), "SelectionBrush")]
        public Brush SelectionBrush
        {
            get { return GetValue<Brush>(RangeBar.SelectionBrushProperty, typeof(RangeBar)); }
            set { SetValue(RangeBar.SelectionBrushProperty, value); }
        }
    }
}
