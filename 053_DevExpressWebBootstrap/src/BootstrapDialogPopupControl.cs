/*
 * Specializes the Bootstrap popup control for dialogs by swapping in dialog-specific Bootstrap
 * settings and a dialog main control through factory overrides.
 */
using System.Web.UI;
using System.ComponentModel;
using System.Web.UI.WebControls;
using System.Security.Permissions;

using DevExpress.Utils;
using DevExpress.Web.Rendering;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	[
	ToolboxItem(false)
	]
	public class BootstrapDialogPopupControl : BootstrapPopupControl {
		public BootstrapDialogPopupControl()
			: base() {
		}
		/// <summary>
		/// The cast relies on CreateBootstrapSettings producing the dialog settings type.
		/// </summary>
		public new BootstrapDialogPopupControlBootstrapSpecificSettings SettingsBootstrap { 
			get { return (BootstrapDialogPopupControlBootstrapSpecificSettings)base.SettingsBootstrap; } 
		}
		protected override BootstrapPopupControlBootstrapSpecificSettings CreateBootstrapSettings() {
			return new BootstrapDialogPopupControlBootstrapSpecificSettings(this);
		}
		protected override BSPCMainControl CreateMainControl() {
			return new BSDialogPCMainControl(this);
		}
		protected override string GetClientObjectClassName() { 
			return BootstrapRenderUtils.GetClientObjectClassName<BootstrapDialogPopupControl>(); 
		}
		/// <summary>
		/// Returns false without reading the saved window state string.
		/// </summary>
		protected override bool LoadWindowsState(string state) { return false; }
	}
}
