/*
 * Radio-button counterpart of BootstrapCheckBoxControl, built on the same internal renderer and
 * interface. It differs in two ways: HideText is always false, and the final class comes from
 * GetRadioButtonCssClass. It creates one internal child and then copies the owner's attributes,
 * CssClass and visibility onto it.
 */
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRadioButtonControl : ASPxInternalWebControl, IBSInternalCheckBoxOwner {
		protected BootstrapRadioButton RadioButton { get; private set; }
		protected BootstrapInternalCheckBoxControl InternalCheckBoxControl { get; private set; }

		string IBSInternalCheckBoxOwner.LabelText { get { return RadioButton.GetText(); } }
		CheckState IBSInternalCheckBoxOwner.CheckState { get { return RadioButton.CheckState; } }
		/// <summary>
		/// Gives "I" only when the radio button has an external label; otherwise an empty string,
		/// so no input ID is given.
		/// </summary>
		string IBSInternalCheckBoxOwner.InputID {
			get {
				if(!RadioButton.HasExternalLabel)
					return string.Empty;
				return "I";
			}
		}
		string IBSInternalCheckBoxOwner.InputType {
			get { return RadioButton.GetInputType(); }
		}
		bool IBSInternalCheckBoxOwner.InlineMode { get { return RadioButton.SettingsBootstrap.InlineMode; } }
		/// <summary>
		/// Unlike the check box, a radio button never hides its label text, even when that text is
		/// empty.
		/// </summary>
		bool IBSInternalCheckBoxOwner.HideText { get { return false; } }
		ASPxEdit IBSInternalCheckBoxOwner.CheckEdit { get { return RadioButton; } }
		string IBSInternalCheckBoxOwner.Icon { get { return RadioButton.CssClasses.GetIconCssClass(); } }

		public BootstrapRadioButtonControl(BootstrapRadioButton radioButton) {
			RadioButton = radioButton;
		}

		protected override void ClearControlFields() {
			InternalCheckBoxControl = null;
		}
		protected override void CreateControlHierarchy() {
			InternalCheckBoxControl = CreateInternalCheckBoxControl();
			Controls.Add(InternalCheckBoxControl);
		}
		protected virtual BootstrapInternalCheckBoxControl CreateInternalCheckBoxControl() {
			return new BootstrapInternalCheckBoxControl(this);
		}
		/// <summary>
		/// Runs after CreateControlHierarchy has set InternalCheckBoxControl. The radio button CSS
		/// class is appended after the owner's own CssClass.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AssignAttributes(RadioButton, InternalCheckBoxControl);
			RenderUtils.AppendDefaultDXClassName(InternalCheckBoxControl, RadioButton.CssClass);
			RenderUtils.SetVisibility(InternalCheckBoxControl, RadioButton.IsClientVisible(), true);
			RenderUtils.AppendDefaultDXClassName(InternalCheckBoxControl, RadioButton.CssClasses.GetRadioButtonCssClass());
		}
	}
}
