/*
 * Exposes the ItemsSource dependency property of HierarchyCollectionViewSourceNode as a typed
 * IEnumerable property on a trigger extension; the getter and setter hand that dependency property
 * to the base class's GetValue and SetValue.
 */
using System.Collections;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    public class HierarchyCollectionViewSourceNodeTriggerExtension : FrameworkElementTriggerExtension {
        [DXTypedStyleDescription(typeof(HierarchyCollectionViewSourceNode), "ItemsSource")]
        public IEnumerable ItemsSource {
            get { return GetValue<IEnumerable>(HierarchyCollectionViewSourceNode.ItemsSourceProperty, typeof(HierarchyCollectionViewSourceNode)); }
            set { SetValue(HierarchyCollectionViewSourceNode.ItemsSourceProperty, value); }
        }
    }
}
