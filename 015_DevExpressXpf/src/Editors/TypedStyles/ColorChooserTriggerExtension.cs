/*
 * Empty subclass of the color picker trigger; every trigger member comes from the base.
 */
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.Internal.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class ColorChooserTriggerExtension : ColorPickerTriggerExtension { 
	}
}
