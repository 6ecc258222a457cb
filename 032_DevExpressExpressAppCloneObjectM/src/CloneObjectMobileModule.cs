/*
 * Defines a mobile-platform module whose only declared controller is
 * MobileCloneObjectViewController, and which declares CloneObjectModule as a required module. The
 * toolbox attributes list it in the designer toolbox, filtered to the mobile platform.
 */
namespace DevExpress.ExpressApp.CloneObject.Mobile {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Drawing;
	using DevExpress.ExpressApp;
	using DevExpress.Utils;
	[ToolboxTabName("DX.18.1: XAF Modules")]
	[ToolboxItemFilter("Xaf.Platform.Mobile")]
	[DXToolboxItem(true)]
	[ToolboxBitmap(typeof(CloneObjectMobileModule), "Resources.Toolbox_Module_CloneObject_Mobile.ico")]
	[Description("Includes an Action that allows end-users to quickly create similar objects by cloning them and changing the required properties.")]
	public class CloneObjectMobileModule : ModuleBase {
		protected override IEnumerable<Type> GetRegularTypes() {
			return null;
		}
		protected override IEnumerable<Type> GetDeclaredControllerTypes() {
			List<Type> result = new List<Type>();
			result.Add(typeof(DevExpress.ExpressApp.CloneObject.Mobile.MobileCloneObjectViewController));
			return result;
		}
		protected override IEnumerable<Type> GetDeclaredExportedTypes() {
			return Type.EmptyTypes;
		}
		/// <summary>
		/// Extends the base list of required modules rather than replacing it.
		/// </summary>
		protected override DevExpress.ExpressApp.ModuleTypeList GetRequiredModuleTypesCore() {
			DevExpress.ExpressApp.ModuleTypeList result = base.GetRequiredModuleTypesCore();
			// The base CloneObjectModule supplies CloneObjectViewController, which the mobile
			// controller derives from.
			result.Add(typeof(DevExpress.ExpressApp.CloneObject.CloneObjectModule));
			return result;
		}
	}
}
