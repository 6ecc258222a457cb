/*
 * Read-only contract for an object that owns a button: it exposes text, sizing, badge, visibility,
 * submit, value, enabled and checked state, image position and CSS class names.
 */
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBSInternalButtonOwner {
		string Text { get; }
		BootstrapRenderOption RenderOption { get; }
		BootstrapSizing Sizing { get; }
		BootstrapBadgeProperties Badge { get; }
		bool ClientVisible { get; }
		bool SubmitBehavior { get; }
		string Name { get; }
		/// <summary>
		/// Value has only a getter, like every member here, so consumers can read the owner's state
		/// but not change it.
		/// </summary>
		string Value { get;  }
		bool Enabled { get; }
		bool IsCheckable { get; }
		bool Checked { get; }
		bool AccessibilityCompliant { get; }
		ImagePosition ImagePosition { get; }
		string TextCssClass { get; }
		string IconCssClass { get; }
	}
}
