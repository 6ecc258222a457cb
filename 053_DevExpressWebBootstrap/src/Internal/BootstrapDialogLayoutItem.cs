/*
 * Dialog layout item that hands column spans and decorations to the Bootstrap helper classes.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapDialogLayoutItem : BootstrapLayoutItem, ILayoutItem, ILayoutItemColSpanConfig {
		public LayoutItemBase ItemInstance { get { return this; } }
		/// <summary>
		/// The casts throw InvalidCastException for any other implementation of the interface.
		/// </summary>
		public void ApplyColSpan(ILayoutItemColSpanInfo currentColSpan) {
			((BootstrapDialogLayoutItemColSpanInfo)currentColSpan).Apply(this);
		}
		public void ApplyDecoration(IDialogLayoutElementDecoration decoration) {
			((BootstrapDialogLayoutElementDecoration)decoration).Apply(this);
		}
	}
}
