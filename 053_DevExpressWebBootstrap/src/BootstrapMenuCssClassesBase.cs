/*
 * Shared base for menu CSS class sets: it declares the SubMenu, SubMenuItem and
 * IconSubMenuItemChecked slots under internal key constants and gives the checked-item icon a
 * default taken from the Bootstrap check glyph. MainItem is left abstract, so each concrete menu
 * names which of its own properties holds the main item class. BootstrapMenuCssClasses calls both
 * Populate overrides here first and then appends its own keys and defaults.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.Web.Bootstrap.Internal;

	public abstract class BootstrapMenuCssClassesBase : BootstrapCssClasses {
		/// <summary>
		/// These internal constants are the same strings the properties below pass to GetCssClass
		/// and SetCssClass.
		/// </summary>
		internal const string SubMenuKey = "SubMenu";
		internal const string SubMenuItemKey = "SubMenuItem";
		internal const string IconSubMenuItemCheckedKey = "IconSubMenuItemChecked";

		public BootstrapMenuCssClassesBase(ASPxWebControl control)
			: base(control) {
		}

		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string SubMenu {
			get { return GetCssClass(SubMenuKey); }
			set { SetCssClass(SubMenuKey, value); }
		}

		[
		Description(""),
		Localizable(false),
		NotifyParentProperty(true),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string SubMenuItem {
			get { return GetCssClass(SubMenuItemKey); }
			set { SetCssClass(SubMenuItemKey, value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description(""),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconSubMenuItemChecked {
			get { return GetCssClass(IconSubMenuItemCheckedKey); }
			set { SetCssClass(IconSubMenuItemCheckedKey, value); }
		}

		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// Only the checked icon gets a default at this level; SubMenu and SubMenuItem have
			// none, and a duplicate key would make Add throw.
			cssClasses.Add(IconSubMenuItemCheckedKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Check));
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() { SubMenuKey, SubMenuItemKey, IconSubMenuItemCheckedKey });
		}
		
		/// <summary>
		/// BootstrapMenuCssClasses implements this by returning its MenuItem value.
		/// </summary>
		protected internal abstract string MainItem { get; }
	}
}
