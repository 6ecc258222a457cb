/*
 * Declares the web validation module. It contributes the in-place validation controller and two
 * validation-results controllers, requires the core validation module and the ASP.NET system
 * module, and adds no exported types or module updaters.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Updating;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.SystemModule;
namespace DevExpress.ExpressApp.Validation.Web {
	[Description("Extends the ValidationModule with Controllers that manage the client-side validation in ASP.NET applications.")]
	[ToolboxItemFilter("Xaf.Platform.Web")]
	[ToolboxBitmap(typeof(ValidationAspNetModule), "Resources.Toolbox_Module_Validation_Web.ico")]
	[ToolboxTabName("DX.18.1: XAF Modules")]
	[DXToolboxItem(true)]
	public sealed class ValidationAspNetModule : ModuleBase {
		protected override IEnumerable<Type> GetRegularTypes() {
			return null;
		}
		protected override IEnumerable<Type> GetDeclaredExportedTypes() {
			return Type.EmptyTypes;
		}
		/// <summary>
		/// InplaceEditorsValidationControllerWeb is the controller that installs the client
		/// validation scripts for editors and grids.
		/// </summary>
		protected override IEnumerable<Type> GetDeclaredControllerTypes() {
			return new Type[] { typeof(InplaceEditorsValidationControllerWeb), typeof(WebValidationResultsListViewController), typeof(WebValidationResultsController) };
		}
		protected override ModuleTypeList GetRequiredModuleTypesCore() {
			// Listing these makes the application load the core validation module and the ASP.NET
			// system module together with this one.
			return new ModuleTypeList(typeof(ValidationModule), typeof(SystemAspNetModule));
		}
		public override IEnumerable<ModuleUpdater> GetModuleUpdaters(IObjectSpace objectSpace, Version versionFromDB) {
			return ModuleUpdater.EmptyModuleUpdaters;
		}
	}
}
