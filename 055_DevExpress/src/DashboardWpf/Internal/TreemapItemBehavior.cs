/*
 * Supplies a default colorizer to an attached treemap control: when the control initializes, a
 * DashboardTreemapColorizer is loaded from ColorizerTemplate and set as its Colorizer unless that
 * property already has a value.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Windows;
    using DevExpress.Mvvm.UI.Interactivity;
    using DevExpress.Mvvm.UI.Native;
    using DevExpress.Xpf.Core.Native;
    using DevExpress.Xpf.TreeMap;

    public class TreemapItemBehavior : Behavior<TreeMapControl> {
        public static readonly DependencyProperty ColorizerTemplateProperty;

        static TreemapItemBehavior() {
            DependencyPropertyRegistrator<TreemapItemBehavior>.New().Register(x => x.ColorizerTemplate, out ColorizerTemplateProperty, (DataTemplate)null);
        }

        public DataTemplate ColorizerTemplate {
            get { return (DataTemplate)GetValue(ColorizerTemplateProperty); }
            set { SetValue(ColorizerTemplateProperty, value); }
        }

        protected override void OnAttached() {
            base.OnAttached();
            // Subscription is removed in OnDetaching, so a detached behavior no longer touches the
            // control.
            AssociatedObject.Initialized += AssociatedObjectInitialized;
        }
        protected override void OnDetaching() {
            AssociatedObject.Initialized -= AssociatedObjectInitialized;
            base.OnDetaching();
        }

        void AssociatedObjectInitialized(object sender, EventArgs e) {
            // The colorizer is passed as a factory delegate, deferring template loading to the
            // helper and leaving any colorizer set in markup untouched.
            AssociatedObject.SetCurrentValueIfNotSet(TreeMapControl.ColorizerProperty,
                () => TemplateHelper.LoadFromTemplate<DashboardTreemapColorizer>(ColorizerTemplate)
                );
        }
    }
}
