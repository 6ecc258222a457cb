/*
 * LegendItemsControl gets a typed style and trigger here, adding LegendItems and ReverseItems on
 * top of the chart items control classes. Both classes route each property through base GetValue
 * and SetValue, keyed by the LegendItemsControl dependency property and passing LegendItemsControl
 * as the owner type. Only the style has the _Source companions, which take a markup extension for
 * the same property; the trigger extension offers the plain typed values.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;

namespace DevExpress.Xpf.Charts.TypedStyles {
    #region LegendItemsControlStyle
    public class LegendItemsControlStyle : ChartItemsControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(LegendItemsControl);
        }

        #region LegendItems
        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "LegendItems")]
        public LegendItemList LegendItems {
            get { return GetValue<LegendItemList>(LegendItemsControl.LegendItemsProperty, typeof(LegendItemsControl)); }
            set { SetValue(LegendItemsControl.LegendItemsProperty, value); }
        }
        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "LegendItems")]
        public System.Windows.Markup.MarkupExtension LegendItems_Source {
            // Shares LegendItemsProperty with LegendItems, so both members address one property;
            // DebuggerStepThrough makes the debugger step over this getter instead of into it.
            [System.Diagnostics.DebuggerStepThrough]
            get { return base.GetSource_(LegendItemsControl.LegendItemsProperty); }
            set { base.SetSource(LegendItemsControl.LegendItemsProperty, value); }
        }
        #endregion LegendItems

        #region ReverseItems
        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "ReverseItems")]
        public bool ReverseItems {
            // Boolean flag keyed by ReverseItemsProperty; GetValue<bool> hands the stored value
            // back as a bool rather than an object.
            get { return GetValue<bool>(LegendItemsControl.ReverseItemsProperty, typeof(LegendItemsControl)); }
            set { SetValue(LegendItemsControl.ReverseItemsProperty, value); }
        }

        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "ReverseItems")]
        public System.Windows.Markup.MarkupExtension ReverseItems_Source {
            // Same pattern as LegendItems_Source, keyed by ReverseItemsProperty so it and
            // ReverseItems set the same property.
            [System.Diagnostics.DebuggerStepThrough]
            get { return base.GetSource_(LegendItemsControl.ReverseItemsProperty); }
            set { base.SetSource(LegendItemsControl.ReverseItemsProperty, value); }
        }
        #endregion ReverseItems
    }
    #endregion LegendItemsControlStyle
    #region LegendItemsControlTriggerExtension
    public class LegendItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
        #region LegendItems
        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "LegendItems")]
        public LegendItemList LegendItems {
            get { return GetValue<LegendItemList>(LegendItemsControl.LegendItemsProperty, typeof(LegendItemsControl)); }
            set { SetValue(LegendItemsControl.LegendItemsProperty, value); }
        }
        #endregion LegendItems

        #region ReverseItems
        [Category("Common")]
        [DXTypedStyleDescription(typeof(LegendItemsControl), "ReverseItems")]
        public bool ReverseItems {
            get { return GetValue<bool>(LegendItemsControl.ReverseItemsProperty, typeof(LegendItemsControl)); }
            set { SetValue(LegendItemsControl.ReverseItemsProperty, value); }
        }
        #endregion ReverseItems
    }
    #endregion LegendItemsControlTriggerExtension
}
