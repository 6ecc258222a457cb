/*
 * Abstract trigger extension base for content elements that gives typed access to AllowDrop,
 * Focusable and IsEnabled on top of TypedTriggerBaseExtension. Each getter calls the base GetValue
 * with the ContentElement dependency property and ContentElement as the owner type. Each setter
 * hands the value to SetValue under the same property key. FrameworkContentElementTriggerExtension
 * derives from this class, so these three properties reach it and every type derived from it.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;

namespace System.Windows.TypedStyles
{
    public abstract class ContentElementTriggerExtension : TypedTriggerBaseExtension
    {
        [Description("Gets or sets a value that indicates whether this element can be used as the target of a drag-and-drop operation.  ")]
        public bool AllowDrop
        {
            get
            {
                return GetValue<bool>(ContentElement.AllowDropProperty,typeof(ContentElement));
            }
            set
            {
                SetValue(ContentElement.AllowDropProperty, value);
            }
        }
        [Description("Gets or sets a value that indicates whether the element can receive focus.  ")]
        public bool Focusable
        {
            get
            {
                return GetValue<bool>(ContentElement.FocusableProperty,typeof(ContentElement));
            }
            set
            {
                SetValue(ContentElement.FocusableProperty, value);
            }
        }
        [Description("Gets or sets a value that indicates whether this element is enabled in the user interface (UI). \u00A0")]
        public bool IsEnabled
        {
            get
            {
                return GetValue<bool>(ContentElement.IsEnabledProperty,typeof(ContentElement));
            }
            set
            {
                SetValue(ContentElement.IsEnabledProperty, value);
            }
        }
    }
}
