/*
 * Lets a typed trigger set BarDragElementPopup's CursorOffset as a Point. The getter and setter
 * forward to GetValue and SetValue, keyed by CursorOffsetProperty with BarDragElementPopup as the
 * owner type.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarDragElementPopupTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.PopupTriggerExtension {
		/// <summary>
		/// Unlike the style class, this class declares no CursorOffset_Source member, so this
		/// property takes only a Point value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup), "CursorOffset")]
		public System.Windows.Point CursorOffset { get { return GetValue<System.Windows.Point>(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty, typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup)); } set { SetValue(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty, value); } }
	}
}
