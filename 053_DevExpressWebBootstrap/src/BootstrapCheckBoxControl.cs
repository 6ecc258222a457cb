/*
 * Connects a BootstrapCheckBox to the shared BootstrapInternalCheckBoxControl renderer. It answers
 * the renderer's IBSInternalCheckBoxOwner queries by reading the check box's text, state, input
 * type, settings and CSS classes. It builds one internal child, then copies the owner's
 * attributes, classes and visibility onto it.
 */
using DevExpress.Web;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Bootstrap.Internal;

	public class BootstrapCheckBoxControl : ASPxInternalWebControl, IBSInternalCheckBoxOwner {
		protected BootstrapCheckBox CheckBox { get; private set; }
		protected BootstrapInternalCheckBoxControl InternalCheckBoxControl { get; private set; }

		string IBSInternalCheckBoxOwner.LabelText { get { return CheckBox.GetText(); } }
		CheckState IBSInternalCheckBoxOwner.CheckState { get { return CheckBox.CheckState; } }
		string IBSInternalCheckBoxOwner.InputType { get { return CheckBox.GetInputType(); } }
		/// <summary>
		/// Gives "I" only when the owner has an external label, matching the owner's
		/// associated-control suffix; otherwise an empty string.
		/// </summary>
		string IBSInternalCheckBoxOwner.InputID {
			get {
				if(!CheckBox.HasExternalLabel)
					return string.Empty;
				return "I";
			}
		}
		bool IBSInternalCheckBoxOwner.InlineMode { get { return CheckBox.SettingsBootstrap.InlineMode;  } }
		/// <summary>
		/// Text is hidden only when both parts hold. For example, with the flag true and the text
		/// "Agree", the text stays visible; with the flag true and empty text, it is hidden.
		/// </summary>
		bool IBSInternalCheckBoxOwner.HideText { get { return CheckBox.HideTextOnEmptyLabel && string.IsNullOrEmpty(CheckBox.GetText()); } }
		ASPxEdit IBSInternalCheckBoxOwner.CheckEdit { get { return CheckBox; } }
		string IBSInternalCheckBoxOwner.Icon { get { return CheckBox.CssClasses.GetIconCssClass(); } }

		public BootstrapCheckBoxControl(BootstrapCheckBox checkBox) {
			CheckBox = checkBox;
		}

		protected override void ClearControlFields() {
			InternalCheckBoxControl = null;
		}
		protected override void CreateControlHierarchy() {
			InternalCheckBoxControl = CreateInternalCheckBoxControl();
			Controls.Add(InternalCheckBoxControl);
		}
		/// <summary>
		/// The owner's attributes are copied first, then its CssClass, visibility and check box CSS
		/// class are applied to the child. This needs InternalCheckBoxControl, which
		/// CreateControlHierarchy sets.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AssignAttributes(CheckBox, InternalCheckBoxControl);
			RenderUtils.AppendDefaultDXClassName(InternalCheckBoxControl, CheckBox.CssClass);
			RenderUtils.SetVisibility(InternalCheckBoxControl, CheckBox.IsClientVisible(), true);
			RenderUtils.AppendDefaultDXClassName(InternalCheckBoxControl, CheckBox.CssClasses.GetCheckBoxCssClass());
		}
		protected virtual BootstrapInternalCheckBoxControl CreateInternalCheckBoxControl() {			
			return new BootstrapInternalCheckBoxControl(this);
		}
	}
}
