/*
 * Declares CSS class slots for Bootstrap tab and page controls. Each property reads and writes a
 * named key through the base `GetCssClass`/`SetCssClass`. The same keys are registered in
 * `PopulateCssClassesList`, and the control-level default class is added in
 * `PopulateDefaultCssClasses`. The page-control subclass makes `Content` public.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTabControlCssClasses : BootstrapCssClasses {
		public const string TabControlSystemCssClass = "dxbs-tabs";
		public const string TabControlRightAlignSystemCssClass = "dxbs-right";
		#region .ctors
		public BootstrapTabControlCssClasses(ASPxWebControl control)
			: base(control) {
		}
		#endregion
		#region Properties
		[
		Description("Gets or sets the name of a CSS class applied to the Tab Control's tab element."),
		DefaultValue(""), Localizable(false),
		NotifyParentProperty(true),
		AutoFormatEnable
		]
		public string Tab {
			get { return GetCssClass("Tab"); }
			set { SetCssClass("Tab", value); }
		}
		[
		Description("Gets or sets the name of a CSS class applied to the Tab Control's active tab element."),
		DefaultValue(""), Localizable(false),
		NotifyParentProperty(true),
		AutoFormatEnable
		]
		public string ActiveTab {
			get { return GetCssClass("ActiveTab"); }
			set { SetCssClass("ActiveTab", value); }
		}
		/// <summary>
		/// `Content` is protected internal here. `BootstrapPageControlCssClasses` re-exposes it as
		/// a public property.
		/// </summary>
		protected internal string Content {
			get { return GetCssClass("Content"); }
			set { SetCssClass("Content", value); }
		}
		#endregion
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// `Dictionary.Add` throws `ArgumentException` if the base call already added
			// `ControlCssClassKey`.
			cssClasses.Add(ControlCssClassKey, TabControlSystemCssClass);
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// These names must match the keys used by the property accessors above.
			list.AddRange(new List<string>() { "Tab", "ActiveTab", "Content" });
		}
	}
	public class BootstrapPageControlCssClasses : BootstrapTabControlCssClasses {
		public BootstrapPageControlCssClasses(ASPxWebControl control)
			: base(control) {
		}
		[Description("Gets or sets the name of a CSS class applied to the content container element.")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		[DefaultValue("")]
		[AutoFormatEnable]
		public new string Content {
			get { return base.Content; }
			set { base.Content = value; }
		}
	}
}
