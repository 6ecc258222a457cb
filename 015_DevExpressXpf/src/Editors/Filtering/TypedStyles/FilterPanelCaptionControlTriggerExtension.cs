/*
 * Trigger extension for FilterPanelCaptionControl built on ContentControlTriggerExtension, adding
 * no members to its base.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
	#region Filtering
	using FilterPanelCaptionControl=DevExpress.Xpf.Editors.Filtering.FilterPanelCaptionControl;
	public class FilterPanelCaptionControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
	}
	#endregion
}
