/*
 * Trigger counterpart of the PopupBorderControl style, built on the content-control trigger
 * extension and exposing the same nine settings: six content sizes, DropOpposite, IsLeft and
 * Popup. Each is a single typed member that forwards to GetValue and SetValue, keyed by a
 * PopupBorderControl dependency property with PopupBorderControl as the owner type. No _Source
 * member is declared here. BarPopupBorderControlTriggerExtension and
 * RadialMenuPopupBorderControlTriggerExtension derive from this class without adding members.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;

namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// Declares no GetTargetType override; its members name PopupBorderControl through the owner
	/// type passed to each GetValue call.
	/// </summary>
	public class PopupBorderControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
		/// <summary>
		/// Only the typed form exists here, so ContentHeight takes a double; the markup-extension
		/// form exists only as ContentHeight_Source on PopupBorderControlStyle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentHeight")]
		public double ContentHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty, value); } }
		/// <summary>
		/// The four size limits are independent properties; nothing here checks that
		/// ContentMinHeight stays below ContentMaxHeight or that ContentMinWidth stays below
		/// ContentMaxWidth.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxHeight")]
		public double ContentMaxHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxWidth")]
		public double ContentMaxWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinHeight")]
		public double ContentMinHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinWidth")]
		public double ContentMinWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentWidth")]
		public double ContentWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty, value); } }
		/// <summary>
		/// DropOpposite and IsLeft are bool members, so each carries only true or false, with no
		/// null state.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "DropOpposite")]
		public bool DropOpposite { get { return GetValue<bool>(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "IsLeft")]
		public bool IsLeft { get { return GetValue<bool>(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty, value); } }
		/// <summary>
		/// Holds a Popup instance keyed by PopupProperty, matching the Popup setting on the style
		/// class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "Popup")]
		public System.Windows.Controls.Primitives.Popup Popup { get { return GetValue<System.Windows.Controls.Primitives.Popup>(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty, value); } }
	}
}
