/*
 * Adapts the popup CSS class set for the scheduler popup form: Control reads and writes a
 * PopupControl key, that key is appended to the class list, and the rendered root class comes from
 * the same key with both flags of GetCssClassForRender set.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;

	public class BootstrapSchedulerPopupFormCssClasses : BootstrapPopupControlCssClasses {
		private const string PopupControlKey = "PopupControl";

		public BootstrapSchedulerPopupFormCssClasses(ASPxWebControl control) : base(control) { }

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description(""),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public override string Control {
			get { return GetCssClass(PopupControlKey); }
			set { SetCssClass(PopupControlKey, value); }
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() { PopupControlKey });
		}

		protected internal override string GetControlCssClassForRender() {
			return GetCssClassForRender(PopupControlKey, true, true);
		}
	}
}
