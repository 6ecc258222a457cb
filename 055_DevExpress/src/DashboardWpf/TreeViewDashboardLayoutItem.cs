/*
 * Adds one inheritable attached Style property, TreeListViewStyle, to a DashboardLayoutItem
 * subtype. An instance wrapper and static Get/Set accessors all go through the same registered
 * property.
 */
namespace DevExpress.DashboardWpf {
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class TreeViewDashboardLayoutItem : DashboardLayoutItem {
        public static readonly DependencyProperty TreeListViewStyleProperty;

        static TreeViewDashboardLayoutItem() {
            // RegisterAttached assigns TreeListViewStyleProperty via out, with null as the third
            // argument and Inherits. Descendants of the item then read its value unless they set
            // their own.
            DependencyPropertyRegistrator<TreeViewDashboardLayoutItem>.New()
                .OverrideDefaultStyleKey()
                .RegisterAttached((DependencyObject d) => GetTreeListViewStyle(d), out TreeListViewStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits);
        }

        public Style TreeListViewStyle {
            get { return (Style)GetValue(TreeListViewStyleProperty); }
            set { SetValue(TreeListViewStyleProperty, value); }
        }

        public static Style GetTreeListViewStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(TreeListViewStyleProperty);
        }

        public static void SetTreeListViewStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(TreeListViewStyleProperty, value);
        }
    }
}
