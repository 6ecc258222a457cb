using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// CSS class settings for BootstrapAccordion. The constants are system classes that rendering
	/// and client code depend on, so renaming them changes the emitted markup.
	/// </summary>
	public class BootstrapAccordionCssClasses : BootstrapCssClasses {
		public const string AccordionSystemCssClass = "dxbs-acc";
		public const string HeaderCollapsedSystemCssClass = "header-collapsed";
		public const string CollapsedSystemCssClass = "collapsed";
		public const string ExpandButtonSystemCssClass = "expand-btn";
		public const string TemplateSystemCssClass = "tmpl";

		public BootstrapAccordionCssClasses(ASPxWebControl control)
			: base(control) {
		}

		/// <summary>
		/// <para>Gets or sets the name of a CSS class applied to the group header element.
		/// </para>
		/// </summary>
		/// <value>A String value, which is the name of the CSS class that specifies styles for the common state of accordion group headers.</value>
		[
		DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordionCssClassesGroupHeader")
		]
		public string GroupHeader {
			get { return GetCssClass("GroupHeader"); }
			set { SetCssClass("GroupHeader", value); }
		}

		/// <summary>
		/// <para>Gets or sets the name of a CSS class applied to a group content container element.
		/// </para>
		/// </summary>
		/// <value>A String value, which is the name of the CSS class that specifies styles for group content containers.</value>
		[
		DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordionCssClassesGroupContent")
		]
		public string GroupContent {
			get { return GetCssClass("GroupContent"); }
			set { SetCssClass("GroupContent", value); }
		}

		/// <summary>
		/// <para>Gets or sets the name of a CSS class applied to an accordion item element.
		/// </para>
		/// </summary>
		/// <value>A String value, which is the name of the CSS class that specifies styles for accordion items.</value>
		[
		DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordionCssClassesItem")
		]
		public string Item {
			get { return GetCssClass("Item"); }
			set { SetCssClass("Item", value); }
		}

		[
		DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordionCssClassesIconExpandGroup")
		]
		public string IconExpandGroup {
			get { return GetCssClass("IconExpandGroup"); }
			set { SetCssClass("IconExpandGroup", value); }
		}

		[
		DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordionCssClassesIconCollapseGroup")
		]
		public string IconCollapseGroup {
			get { return GetCssClass("IconCollapseGroup"); }
			set { SetCssClass("IconCollapseGroup", value); }
		}

		/// <summary>
		/// Dictionary.Add throws on a duplicate key, so the base must not already register these
		/// keys. The default expand and collapse icons are the down and up angle icons.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add(ControlCssClassKey, AccordionSystemCssClass);
			cssClasses.Add("IconExpandGroup", Internal.BootstrapIconCssClasses.GetCssClass(Internal.BootstrapIcon.AngleDown));
			cssClasses.Add("IconCollapseGroup", Internal.BootstrapIconCssClasses.GetCssClass(Internal.BootstrapIcon.AngleUp));
		}

		/// <summary>
		/// Lists the keys that are resolved through GetCssClass. A new CSS property needs its key
		/// added here as well.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string> { 
				"GroupHeader",
				"GroupContent",
				"Item",
				"IconExpandGroup",
				"IconCollapseGroup",
			});
		}
	}
}
