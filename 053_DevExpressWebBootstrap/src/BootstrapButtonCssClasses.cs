/*
 * Holds the CSS class settings of a Bootstrap button, adding Icon and Text classes under those
 * keys to the base set. PopulateCssClassesList registers both keys after the base entries, so the
 * classes take part in the base list handling.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapButtonCssClasses : BootstrapCssClasses {
		/// <summary>
		/// Same literal that the internal button control appends to its root element.
		/// </summary>
		public const string ButtonSystemCssClass = "dxbs-button";

		public BootstrapButtonCssClasses(ASPxWebControl control) : base(control) {}

		[
		AutoFormatEnable(), DefaultValue(""), NotifyParentProperty(true), Localizable(false),
		Description("The CSS class of an icon displayed by the button.")
		]
		public string Icon {
			get { return GetCssClass("Icon"); }
			// Setting Icon also calls Changed, which the Text setter does not.
			set {
				SetCssClass("Icon", value);
				Changed();
			}
		}
		[
		AutoFormatEnable(), DefaultValue(""), NotifyParentProperty(true), Localizable(false),
		Description("Gets or sets the name of a CSS class applied to the button text element.")
		]
		public string Text {
			get { return GetCssClass("Text"); }
			set { SetCssClass("Text", value); }
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() {
				"Icon",
				"Text"
			});
		}
	}
}
