/*
 * Reuses the color picker style for ColorChooser, changing only the target type that GetTargetType
 * reports.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Editors.Internal.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class ColorChooserStyle : ColorPickerStyle {
		protected override Type GetTargetType() {
			return typeof(ColorChooser);
		}
	}
}
