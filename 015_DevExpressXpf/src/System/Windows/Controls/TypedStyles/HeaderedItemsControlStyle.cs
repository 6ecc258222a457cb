/*
 * Extends ItemsControlStyle with the four header properties of HeaderedItemsControl. Each is
 * offered twice: as a typed value routed through GetValue and SetValue, and as a MarkupExtension
 * routed through GetSource_ and SetSource, both keyed by the same HeaderedItemsControl dependency
 * property. GetTargetType narrows the target from ItemsControl to HeaderedItemsControl, and
 * TreeViewItemStyle narrows it again to TreeViewItem. By virtual dispatch, the base classes always
 * see the most-derived override. All members inherited from ItemsControlStyle stay available
 * unchanged.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles {
    public class HeaderedItemsControlStyle : ItemsControlStyle {
        /// <summary>
        /// Reads in this class pass typeof(HeaderedItemsControl), which is the same type this
        /// override returns.
        /// </summary>
        protected override Type GetTargetType() { return typeof(HeaderedItemsControl); }

        /// <summary>
        /// Header is typed object, so any value can be stored here, including null, a string or a
        /// UIElement.
        /// </summary>
        [Category("Content"), Description("Gets or sets the item that labels the control.  ")]
        public object Header {
            get { return GetValue<object>(HeaderedItemsControl.HeaderProperty, typeof(HeaderedItemsControl)); }
            set { SetValue(HeaderedItemsControl.HeaderProperty, value); }
        }
        /// <summary>
        /// Header_Source holds a markup extension for the same HeaderProperty key as Header, so the
        /// two members describe one property in two forms.
        /// </summary>
        [Category("Content"), Description("Gets or sets the item that labels the control.  ")]
        public MarkupExtension Header_Source {
            get { return GetSource_(HeaderedItemsControl.HeaderProperty); }
            set { SetSource(HeaderedItemsControl.HeaderProperty, value); }
        }
        [Category("Content"), Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedItemsControl.Header\"  property if it is displayed as a string.")]
        public string HeaderStringFormat {
            get { return GetValue<string>(HeaderedItemsControl.HeaderStringFormatProperty, typeof(HeaderedItemsControl)); }
            set { SetValue(HeaderedItemsControl.HeaderStringFormatProperty, value); }
        }
        [Category("Content"), Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedItemsControl.Header\"  property if it is displayed as a string.")]
        public MarkupExtension HeaderStringFormat_Source {
            get { return GetSource_(HeaderedItemsControl.HeaderStringFormatProperty); }
            set { SetSource(HeaderedItemsControl.HeaderStringFormatProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the template used to display the contents of the control's header.  ")]
        public DataTemplate HeaderTemplate {
            get { return GetValue<DataTemplate>(HeaderedItemsControl.HeaderTemplateProperty, typeof(HeaderedItemsControl)); }
            set { SetValue(HeaderedItemsControl.HeaderTemplateProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the template used to display the contents of the control's header.  ")]
        public MarkupExtension HeaderTemplate_Source {
            get { return GetSource_(HeaderedItemsControl.HeaderTemplateProperty); }
            set { SetSource(HeaderedItemsControl.HeaderTemplateProperty, value); }
        }
        /// <summary>
        /// When HeaderTemplate and HeaderTemplateSelector are both set on the control, WPF uses the
        /// template for the header and ignores the selector.
        /// </summary>
        [Category("Content"), Description("Gets or sets the object that provides custom selection logic for a template used to display the header of each item.  ")]
        public DataTemplateSelector HeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(HeaderedItemsControl.HeaderTemplateSelectorProperty, typeof(HeaderedItemsControl)); }
            set { SetValue(HeaderedItemsControl.HeaderTemplateSelectorProperty, value); }
        }
        [Category("Content"), Description("Gets or sets the object that provides custom selection logic for a template used to display the header of each item.  ")]
        public MarkupExtension HeaderTemplateSelector_Source {
            get { return GetSource_(HeaderedItemsControl.HeaderTemplateSelectorProperty); }
            set { SetSource(HeaderedItemsControl.HeaderTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// A parameterless constructor lets XAML create the style as an object element.
        /// </summary>
        public HeaderedItemsControlStyle() {}
    }
}
