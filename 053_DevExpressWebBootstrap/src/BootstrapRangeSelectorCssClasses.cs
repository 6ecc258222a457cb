/*
 * Defines the CSS class slots of a range selector widget. It adds slots for the shutter, slider
 * handle, selected range and export-button icon, and hides the two tooltip slots it inherits. The
 * overridden list and default methods keep the set of registered slot names in step with the
 * public properties, and they give the export icon a default class.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRangeSelectorCssClasses : BootstrapUIWidgetCssClassesEx {
		/// <summary>
		/// A fixed class name for the range selector element, exposed as a public constant.
		/// </summary>
		public const string RangeSelectorSystemCssClass = "dxbs-range-selector";
		public BootstrapRangeSelectorCssClasses(ASPxWebControl control) : base(control) { }
		[
		Description("Gets or sets the name of a CSS class applied the shutter element."),
		AutoFormatEnable,
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false)
		]
		public string Shutter {
			get { return GetCssClass("Shutter"); }
			set { SetCssClass("Shutter", value); }
		}
		[
		Description("Gets or sets the name of a CSS class applied to a slider handle element."),
		DefaultValue(""),
		AutoFormatEnable,
		Localizable(false),
		NotifyParentProperty(true)
		]
		public string SliderHandle {
			get { return GetCssClass("SliderHandle"); }
			set { SetCssClass("SliderHandle", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		AutoFormatEnable,
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied the selected range element.")
		]
		public string SelectedRange {
			get { return GetCssClass("SelectedRange"); }
			set { SetCssClass("SelectedRange", value); }
		}
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		Description("The CSS class of an icon displayed by the Export button."),
		Localizable(false),
		DefaultValue("")
		]
		public string IconExportButton {
			get { return GetCssClass("IconExportButton"); }
			set { SetCssClass("IconExportButton", value); }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string TooltipText {
			get { return base.TooltipText; }
			set { base.TooltipText = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new string TooltipCloud {
			get { return base.TooltipCloud; }
			set { base.TooltipCloud = value; }
		}
		/// <summary>
		/// The base list is filled first. The four new slot names are then appended and the two
		/// tooltip names removed, so the tooltip slots are no longer among the listed ones even
		/// though their properties still exist.
		/// </summary>
		protected override void PopulateCssClassesList(System.Collections.Generic.List<string> list) {
			base.PopulateCssClassesList(list);
			var properties = new List<string>() { "Shutter", "SliderHandle", "SelectedRange", "IconExportButton" };
			list.AddRange(properties);
			list.Remove("TooltipText");
			list.Remove("TooltipCloud");
		}
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// `Add` throws if the base already registered `IconExportButton`, so the key must be
			// new at this point.
			cssClasses.Add("IconExportButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Hamburger));
		}
	}
}
