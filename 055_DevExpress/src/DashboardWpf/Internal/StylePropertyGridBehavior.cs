/*
 * On attach, stores Style in the grid's resources under the RowControl type key, making it the
 * implicit row style; later Style changes are not applied.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Windows;
    using DevExpress.Mvvm.UI.Interactivity;
    using DevExpress.Xpf.PropertyGrid;

    public class StylePropertyGridBehavior : Behavior<PropertyGridControl> {
        public Style Style { get; set; }

        protected override void OnAttached() {
            base.OnAttached();
            AssociatedObject.Resources[typeof(RowControl)] = Style;
        }
    }
}
