/*
 * Typed style for EmptySizePanel built on GridStyle. It adds no options and only overrides
 * GetTargetType to return EmptySizePanel.
 */
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	#region Internal
	using EmptySizePanel=DevExpress.Xpf.Editors.Internal.EmptySizePanel;
	public class EmptySizePanelStyle : System.Windows.Controls.TypedStyles.GridStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Editors.Internal.EmptySizePanel); }
	}
	#endregion
}
