/*
 * Adds a toolbar-item CSS class setting to the shared menu CSS class settings. The value is stored
 * under the "Item" key, that key is registered in the class list, and it is also reported as the
 * main item class.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapToolbarCssClasses : BootstrapMenuCssClassesBase {
		public const string ToolbarSystemCssClass = "dxbs-toolbar";
		internal const string ItemKey = "Item";
		public BootstrapToolbarCssClasses(ASPxWebControl control) : base(control) { }
		[DefaultValue("")]
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Description("Gets or sets the name of a CSS class applied to a toolbar item element.")]
		[Localizable(false)]
		public string Item {
			get { return GetCssClass(ItemKey); }
			set { SetCssClass(ItemKey, value); }
		}
		/// <summary>
		/// The main item class comes from the same Item value, so setting Item also changes what
		/// the base class reports as MainItem.
		/// </summary>
		protected internal override string MainItem {
			get { return Item; }
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new string[] {
				ItemKey
			});
		}
	}
}
