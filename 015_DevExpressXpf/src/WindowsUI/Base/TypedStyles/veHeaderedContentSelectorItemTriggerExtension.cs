/*
 * Lets a trigger test the four header settings of veHeaderedContentSelectorItem as typed
 * properties, on top of what veContentSelectorItemTriggerExtension offers. Each getter passes the
 * item's dependency property identifier and the owner type to the inherited generic GetValue. Each
 * setter hands the identifier and the value to SetValue. The class keeps no state of its own.
 */
namespace DevExpress.Xpf.WindowsUI.Base.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    public class veHeaderedContentSelectorItemTriggerExtension : veContentSelectorItemTriggerExtension {
        /// <summary>
        /// The attribute pairs the property with veHeaderedContentSelectorItem and the name
        /// "Header". Keep that string in step with the property if either is renamed.
        /// </summary>
        [DXTypedStyleDescription(typeof(veHeaderedContentSelectorItem), "Header")]
        public object Header {
            // The owner type given to GetValue is the same type named in the attribute.
            get { return this.GetValue<object>(veHeaderedContentSelectorItem.HeaderProperty, typeof(veHeaderedContentSelectorItem)); }
            set { SetValue(veHeaderedContentSelectorItem.HeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(veHeaderedContentSelectorItem), "HeaderStringFormat")]
        public string HeaderStringFormat {
            get { return this.GetValue<string>(veHeaderedContentSelectorItem.HeaderStringFormatProperty, typeof(veHeaderedContentSelectorItem)); }
            set { SetValue(veHeaderedContentSelectorItem.HeaderStringFormatProperty, value); }
        }
        [DXTypedStyleDescription(typeof(veHeaderedContentSelectorItem), "HeaderTemplate")]
        public DataTemplate HeaderTemplate {
            get { return this.GetValue<DataTemplate>(veHeaderedContentSelectorItem.HeaderTemplateProperty, typeof(veHeaderedContentSelectorItem)); }
            set { SetValue(veHeaderedContentSelectorItem.HeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(veHeaderedContentSelectorItem), "HeaderTemplateSelector")]
        public DataTemplateSelector HeaderTemplateSelector {
            get { return this.GetValue<DataTemplateSelector>(veHeaderedContentSelectorItem.HeaderTemplateSelectorProperty, typeof(veHeaderedContentSelectorItem)); }
            set { SetValue(veHeaderedContentSelectorItem.HeaderTemplateSelectorProperty, value); }
        }
    }
}
