/*
 * Exposes HorizontalHotZoneControl's DisabledVisibility and EnabledVisibility dependency
 * properties as typed members of a style and of a trigger extension. Each plain property reads
 * through GetValue with the dependency property and HorizontalHotZoneControl as owner type, and
 * writes through SetValue, so no value is kept in a field of these classes. The style also has
 * _Source twins that pass a MarkupExtension to SetSource for the same property instead of a
 * literal Visibility. The tab, indent and table hot-zone styles derive from this style and inherit
 * both pairs.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class HorizontalHotZoneControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(HorizontalHotZoneControl);
        }

        /// <summary>
        /// DisabledVisibility and DisabledVisibility_Source carry the same description key and
        /// address the same DisabledVisibilityProperty, one with a literal value and one with a
        /// markup extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "DisabledVisibility")]
        public System.Windows.Visibility DisabledVisibility
        {
            get { return GetValue<System.Windows.Visibility>(HorizontalHotZoneControl.DisabledVisibilityProperty, typeof(HorizontalHotZoneControl)); }
            set { SetValue(HorizontalHotZoneControl.DisabledVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "DisabledVisibility")]
        public MarkupExtension DisabledVisibility_Source
        {
            get { return GetSource_(HorizontalHotZoneControl.DisabledVisibilityProperty); }
            set { SetSource(HorizontalHotZoneControl.DisabledVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "EnabledVisibility")]
        public System.Windows.Visibility EnabledVisibility
        {
            get { return GetValue<System.Windows.Visibility>(HorizontalHotZoneControl.EnabledVisibilityProperty, typeof(HorizontalHotZoneControl)); }
            set { SetValue(HorizontalHotZoneControl.EnabledVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "EnabledVisibility")]
        public MarkupExtension EnabledVisibility_Source
        {
            get { return GetSource_(HorizontalHotZoneControl.EnabledVisibilityProperty); }
            set { SetSource(HorizontalHotZoneControl.EnabledVisibilityProperty, value); }
        }
    }
    public class HorizontalHotZoneControlTriggerExtension : ControlTriggerExtension
    {
        /// <summary>
        /// Inside a trigger only literal Visibility values can be given: unlike the style, this
        /// class has no _Source member for either property.
        /// </summary>
        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "DisabledVisibility")]
        public System.Windows.Visibility DisabledVisibility
        {
            get { return GetValue<System.Windows.Visibility>(HorizontalHotZoneControl.DisabledVisibilityProperty, typeof(HorizontalHotZoneControl)); }
            set { SetValue(HorizontalHotZoneControl.DisabledVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(HorizontalHotZoneControl), "EnabledVisibility")]
        public System.Windows.Visibility EnabledVisibility
        {
            get { return GetValue<System.Windows.Visibility>(HorizontalHotZoneControl.EnabledVisibilityProperty, typeof(HorizontalHotZoneControl)); }
            set { SetValue(HorizontalHotZoneControl.EnabledVisibilityProperty, value); }
        }
    }
}
