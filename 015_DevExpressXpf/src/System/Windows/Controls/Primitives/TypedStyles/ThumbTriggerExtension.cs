/*
 * Trigger extension for Thumb that adds IsDragging as a typed bool condition, read through
 * GetValue with Thumb's key and owner type and written through SetValue. Browsable(false) hides it
 * from property browsers.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace System.Windows.Controls.Primitives.TypedStyles {
	public class ThumbTriggerExtension : ControlTriggerExtension {
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Description("Gets whether the \"System.Windows.Controls.Primitives.Thumb\"  control has logical focus and mouse capture and the left mouse button is pressed.   ")]
		[System.ComponentModel.Browsable(false)]
		public bool IsDragging { get { return GetValue<bool>(Thumb.IsDraggingProperty, typeof(Thumb)); } set { SetValue(Thumb.IsDraggingProperty, value); } }
	}
}
