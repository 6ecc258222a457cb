/*
 * Gives triggers on HorizontalControlPanel typed ChaptersDisplayType and ChaptersVisibility
 * properties. They read through GetValue with HorizontalControlPanel as owner and write through
 * SetValue. Like the style class, this class is hidden from IntelliSense and property grids.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.ComponentModel.Browsable(false)]
	public class HorizontalControlPanelTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Only ChaptersDisplayType is hidden at member level; ChaptersVisibility below carries no
		/// Browsable or EditorBrowsable attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersDisplayType")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public ChaptersDisplayType ChaptersDisplayType { get { return GetValue<ChaptersDisplayType>(HorizontalControlPanel.ChaptersDisplayTypeProperty, typeof(HorizontalControlPanel)); } set { SetValue(HorizontalControlPanel.ChaptersDisplayTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersVisibility")]
		public System.Windows.Visibility ChaptersVisibility { get { return GetValue<System.Windows.Visibility>(HorizontalControlPanel.ChaptersVisibilityProperty, typeof(HorizontalControlPanel)); } set { SetValue(HorizontalControlPanel.ChaptersVisibilityProperty, value); } }
	}
}
