/*
 * Trigger extension for EmptySizePanel built on GridTriggerExtension; its class body is empty.
 */
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	#region Internal
	using EmptySizePanel=DevExpress.Xpf.Editors.Internal.EmptySizePanel;
	public class EmptySizePanelTriggerExtension : System.Windows.Controls.TypedStyles.GridTriggerExtension {
	}
	#endregion
}
