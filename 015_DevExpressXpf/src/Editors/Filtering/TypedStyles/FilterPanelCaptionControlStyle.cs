/*
 * Typed style for FilterPanelCaptionControl built on ContentControlStyle. It adds no options and
 * only reports its target type through GetTargetType.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
	#region Filtering
	using FilterPanelCaptionControl=DevExpress.Xpf.Editors.Filtering.FilterPanelCaptionControl;
	public class FilterPanelCaptionControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelCaptionControl); }
	}
	#endregion
}
