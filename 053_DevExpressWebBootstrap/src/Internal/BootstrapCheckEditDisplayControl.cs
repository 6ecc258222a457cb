/*
 * Renders a check-state cell for the Bootstrap grid as a check box input, an icon that reflects
 * the state, both, or a non-breaking space. The constructor flags decide which parts
 * CreateInternalCheckboxControl builds. PrepareControlHierarchy then adds accessibility
 * attributes, marker classes and a data-toggle attribute to the parts that exist. The explicit
 * interface members give the check box renderer fixed answers: inline, hidden text, no label, no
 * ID and no editor.
 */
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapCheckEditDisplayControl : DevExpress.Web.Internal.CheckEditDisplayControl, IBSInternalCheckBoxOwner {
		public BootstrapCheckEditDisplayControl(CheckBoxProperties properties, CreateDisplayControlArgs args, bool showCheckBoxControl, bool showCheckBoxIcon, string checkBoxDataToggle)
			: base(properties, args) {
			ShowCheckBoxControl = showCheckBoxControl;
			ShowCheckBoxIcon = showCheckBoxIcon;
			CheckBoxDataToggle = checkBoxDataToggle;
		}
		string IBSInternalCheckBoxOwner.LabelText { get { return string.Empty; } }
		string IBSInternalCheckBoxOwner.InputID { get { return string.Empty; } }
		string IBSInternalCheckBoxOwner.InputType { get { return "checkbox"; } }
		bool IBSInternalCheckBoxOwner.InlineMode { get { return true; } }
		bool IBSInternalCheckBoxOwner.HideText { get { return true; } }
		/// <summary>
		/// The input is enabled only when this control is enabled and the check box is shown.
		/// </summary>
		bool IBSInternalCheckBoxOwner.Enabled { get { return Enabled && ShowCheckBoxControl; } }
		ASPxEdit IBSInternalCheckBoxOwner.CheckEdit { get { return null; } }
		string IBSInternalCheckBoxOwner.Icon { get { return null; } }
		public bool ShowCheckBoxControl { get; private set; }
		public bool ShowCheckBoxIcon { get; private set; }
		protected string CheckBoxDataToggle { get; private set; }
		protected WebControl IconControl { get; private set; }
		protected BootstrapInternalCheckBoxControl CheckBox { get; private set; }

		protected override Control CreateInternalCheckboxControl() {
			if(ShowCheckBoxControl)
				CheckBox = new BootstrapInternalCheckBoxControl(this);
			if(ShowCheckBoxIcon)
				IconControl = CreateIconControl();

			if(CheckBox != null && IconControl != null) {
				// With both parts, a plain container holds the icon first and then the input.
				return new Control() { Controls = { IconControl, CheckBox } };
			} else if(IconControl != null) {
				return IconControl;
			} else if(CheckBox != null) {
				return CheckBox;
			} else {
				// With neither part, a non-breaking space keeps the cell from being empty.
				return new LiteralControl("&nbsp;");
			}
		}
		protected WebControl CreateIconControl() {
			string iconClassName = string.Empty;
			// The icon classes come from the grid editor CSS classes of the skin owner.
			IBootstrapGridCssClassesOwner gridOwner = SkinOwner as IBootstrapGridCssClassesOwner;
			// Each of the three check states picks its own icon key. Any other state, or an empty
			// class, leaves the name empty and no icon is made.
			if(CheckState == CheckState.Checked) iconClassName = gridOwner.CssClassesEditor.GetIconCssClassForRender("IconCheckColumnChecked");
			else if(CheckState == CheckState.Unchecked) iconClassName = gridOwner.CssClassesEditor.GetIconCssClassForRender("IconCheckColumnUnchecked");
			else if(CheckState == CheckState.Indeterminate) iconClassName = gridOwner.CssClassesEditor.GetIconCssClassForRender("IconCheckColumnIndeterminate");
			if(!string.IsNullOrEmpty(iconClassName)) {
				IconControl = BootstrapRenderUtils.CreateIconControl(iconClassName, false);
				return IconControl;
			}
			return null;
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Check-box accessibility attributes go on the icon only when the skin owner is
			// accessibility compliant.
			if(IconControl != null && SkinOwner.IsAccessibilityCompliant()) {
				Dictionary<string, string> dict = AccessibilityUtils.CreateCheckBoxAttributes("checkbox", CheckState);
				foreach(var item in dict) IconControl.Attributes.Add(item.Key, item.Value);
			}
			// The marker classes check-icon and check-adaptive are added only when both parts are
			// rendered, so styles can tell the two apart.
			if(IconControl != null && ShowCheckBoxControl)RenderUtils.AppendDefaultDXClassName(IconControl, "check-icon");
			if(CheckBox != null && !string.IsNullOrEmpty(CheckBoxDataToggle)) CheckBox.Attributes["data-toggle"] = CheckBoxDataToggle;
			if(CheckBox != null && ShowCheckBoxIcon)RenderUtils.AppendDefaultDXClassName(CheckBox, "check-adaptive");
		}
	}
}
