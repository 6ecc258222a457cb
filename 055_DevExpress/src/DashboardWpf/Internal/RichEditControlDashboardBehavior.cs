/*
 * Removes the Ctrl+F shortcut from an attached rich edit control once it has initialized,
 * subscribing to Initialized on attach and unsubscribing on detach.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using DevExpress.Mvvm.UI.Interactivity;
    using DevExpress.Xpf.Core.Native;
    using DevExpress.Xpf.RichEdit;
    using System.Windows;
    using System.Windows.Forms;

    public class RichEditControlDashboardBehavior : Behavior<RichEditControl>  {
        protected override void OnAttached() {
            base.OnAttached();
            // Initialized is raised once per element, so attaching after initialization leaves the
            // shortcut in place.
            AssociatedObject.Initialized += OnAssociatedObjectInitialized;
        }
        protected override void OnDetaching() {
            AssociatedObject.Initialized -= OnAssociatedObjectInitialized;
            base.OnDetaching();
        }
        void OnAssociatedObjectInitialized(object sender, EventArgs e) {
            RemoveShortcutKeys();
        }
        void RemoveShortcutKeys() {
            AssociatedObject.RemoveShortcutKey(Keys.F, Keys.Control);
        }
    }
}
