/*
 * Adds CSS class slots to the widget class set for the loading indicator, title, subtitle, tooltip
 * and export button. Every slot is stored under a string key through GetCssClass and SetCssClass,
 * and PopulateCssClassesList registers each key.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Utils;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapUIWidgetCssClassesEx : BootstrapUIWidgetCssClasses {
		public BootstrapUIWidgetCssClassesEx(ASPxWebControl control)
			: base(control) {
		}
		#region Properties
		[
		AutoFormatEnable, DefaultValue(""),
		NotifyParentProperty(true),
		Description(""),
		Localizable(false)
		]
		public string LoadingIndicatorText {
			get { return GetCssClass("LoadingIndicatorText"); }
			set { SetCssClass("LoadingIndicatorText", value); }
		}
		[
		DefaultValue(""),
		AutoFormatEnable, NotifyParentProperty(true),
		Description(""),
		Localizable(false)
		]
		public string LoadingIndicatorRect {
			get { return GetCssClass("LoadingIndicatorRect"); }
			set { SetCssClass("LoadingIndicatorRect", value); }
		}
		[
		AutoFormatEnable, DefaultValue(""), NotifyParentProperty(true),
		Description(""),
		Localizable(false)
		]
		public string Title {
			get { return GetCssClass("Title"); }
			set { SetCssClass("Title", value); }
		}
		[
		DefaultValue(""), Localizable(false),
		Description(""),
		AutoFormatEnable, NotifyParentProperty(true)
		]
		public string Subtitle {
			get { return GetCssClass("Subtitle"); }
			set { SetCssClass("Subtitle", value); }
		}
		[
		DefaultValue(""), Localizable(false),
		Description(""),
		AutoFormatEnable, NotifyParentProperty(true)
		]
		public string TooltipText {
			get { return GetCssClass("TooltipText"); }
			set { SetCssClass("TooltipText", value); }
		}
		[
		DefaultValue(""), Localizable(false),
		Description(""),
		AutoFormatEnable, NotifyParentProperty(true)
		]
		public string TooltipCloud {
			get { return GetCssClass("TooltipCloud"); }
			set { SetCssClass("TooltipCloud", value); }
		}

		/// <summary>
		/// Returns the render-time class for the ExportButton key through GetCssClassForRender,
		/// unlike the ExportButton property, which returns the stored value from GetCssClass.
		/// </summary>
		protected internal string GetExportButtonCssClass() {
			return GetCssClassForRender("ExportButton");
		}
		/// <summary>
		/// Not public, but its key is still registered in the list below.
		/// </summary>
		protected internal string ExportButton {
			get { return GetCssClass("ExportButton"); }
			set { SetCssClass("ExportButton", value); }
		}

		#endregion Properties

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// The keys must match the accessor strings exactly; the base list is filled first.
			list.AddRange(new List<string> {
				"LoadingIndicatorText",
				"LoadingIndicatorRect",
				"Title",
				"Subtitle",
				"ExportButton",
				"TooltipText",
				"TooltipCloud",
			});
		}
	}
}
