/*
 * Exposes the CursorOffset property of BarDragElementPopup as a typed style setting, layered on
 * the popup typed style it derives from.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.Windows.Controls;

namespace DevExpress.Xpf.Bars.Customization.TypedStyles {
	public class BarDragElementPopupStyle : System.Windows.Controls.Primitives.TypedStyles.PopupStyle {
		/// <summary>
		/// Returns BarDragElementPopup as the target type, so CursorOffset and the inherited popup
		/// settings describe that control.
		/// </summary>
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup), "CursorOffset")]
		public System.Windows.Point CursorOffset { get { return GetValue<System.Windows.Point>(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty, typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup)); } set { SetValue(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty, value); } }
		/// <summary>
		/// Shares CursorOffsetProperty with CursorOffset above, so a markup extension set here and
		/// a literal Point set there address the same dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.Customization.BarDragElementPopup), "CursorOffset")]
		public System.Windows.Markup.MarkupExtension CursorOffset_Source { get { return GetSource_(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty); } set { SetSource(DevExpress.Xpf.Bars.Customization.BarDragElementPopup.CursorOffsetProperty, value); } }
	}
}
