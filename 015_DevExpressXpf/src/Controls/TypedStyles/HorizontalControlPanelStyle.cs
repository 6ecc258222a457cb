/*
 * Defines a style for HorizontalControlPanel with two typed properties, ChaptersDisplayType and
 * ChaptersVisibility. Each is paired with a _Source member that takes a MarkupExtension for the
 * same dependency property. GetTargetType returns HorizontalControlPanel, the owner type each
 * getter passes to GetValue.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	/// <summary>
	/// Hidden from IntelliSense and property grids, though the class is still public and usable
	/// from XAML.
	/// </summary>
	[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
	[System.ComponentModel.Browsable(false)]
	public class HorizontalControlPanelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override System.Type GetTargetType() { return typeof(HorizontalControlPanel); }
		/// <summary>
		/// ChaptersDisplayType and its _Source twin carry the same hiding attributes as the class.
		/// ChaptersVisibility and its twin carry none, so only the visibility pair lacks those
		/// markers.
		/// </summary>
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersDisplayType")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public ChaptersDisplayType ChaptersDisplayType { get { return GetValue<ChaptersDisplayType>(HorizontalControlPanel.ChaptersDisplayTypeProperty, typeof(HorizontalControlPanel)); } set { SetValue(HorizontalControlPanel.ChaptersDisplayTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersDisplayType")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension ChaptersDisplayType_Source { get { return GetSource_(HorizontalControlPanel.ChaptersDisplayTypeProperty); } set { SetSource(HorizontalControlPanel.ChaptersDisplayTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersVisibility")]
		public System.Windows.Visibility ChaptersVisibility { get { return GetValue<System.Windows.Visibility>(HorizontalControlPanel.ChaptersVisibilityProperty, typeof(HorizontalControlPanel)); } set { SetValue(HorizontalControlPanel.ChaptersVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(HorizontalControlPanel), "ChaptersVisibility")]
		public MarkupExtension ChaptersVisibility_Source { get { return GetSource_(HorizontalControlPanel.ChaptersVisibilityProperty); } set { SetSource(HorizontalControlPanel.ChaptersVisibilityProperty, value); } }
	}
}
