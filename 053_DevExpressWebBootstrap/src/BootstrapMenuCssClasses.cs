/*
 * Holds the CSS class names a Bootstrap menu renders with, adding Menu, MenuItem and Separator
 * slots to the submenu slots of BootstrapMenuCssClassesBase. Each property reads and writes its
 * value through the inherited GetCssClass and SetCssClass under a string key equal to its own
 * name. The two Populate overrides call the base first and then extend its key list and defaults,
 * and MainItem fills the base's abstract member by returning MenuItem.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;

	public class BootstrapMenuCssClasses : BootstrapMenuCssClassesBase {
		/// <summary>
		/// Of these public system classes, the code in this class reads only
		/// ItemSeparatorSystemCssClass, which becomes the Separator default.
		/// </summary>
		public const string MenuSystemCssClass = "dxbs-menu";
		public const string PopupMenuSystemCssClass = "dxbs-popup-menu";
		public const string ItemCheckableSystemCssClass = "checkable";
		public const string ItemPopOutSystemCssClass = "popout";
		public const string ItemSeparatorSystemCssClass = "separator";

		public BootstrapMenuCssClasses(ASPxWebControl control) : base(control) { }

		[
		NotifyParentProperty(true),
		Localizable(false),
		DefaultValue(""),
		Description("Gets or sets the name of a CSS class applied to the Menu's root element."),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Menu {
			get { return GetCssClass("Menu"); }
			set { SetCssClass("Menu", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to a menu item element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string MenuItem {
			get { return GetCssClass("MenuItem"); }
			set { SetCssClass("MenuItem", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to a separator element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Separator {
			get { return GetCssClass("Separator"); }
			set { SetCssClass("Separator", value); }
		}

		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// Dictionary.Add throws if the key is already present, so Separator must not also be
			// seeded higher up the override chain.
			cssClasses.Add("Separator", ItemSeparatorSystemCssClass);
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// Keys are appended after the base keys, so the submenu keys come before Menu,
			// MenuItem and Separator in the list.
			list.AddRange(new List<string>() { "Menu", "MenuItem", "Separator" });
		}

		protected internal override string MainItem { get { return this.MenuItem; } }
	}
}
