/*
 * Defines three popup variants that the scheduler uses for its forms. Each one sets up its base
 * popup behaviour in the constructor. The two direct subclasses of ASPxPopupControl keep the body
 * scrollable while the popup is modal, and they ignore saved window state. The in-place variant
 * reuses the non-dialog setup of the popup form and removes the header and the default appearance.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Data.Utils;
using DevExpress.Web.Design;
using System.ComponentModel;
namespace DevExpress.Web.ASPxScheduler {
	#region ASPxSchedulerPopupForm
	[System.ComponentModel.ToolboxItem(false)]
	public class ASPxSchedulerPopupForm : ASPxPopupControl {
		/// <summary>
		/// The defaults set first are Fade animation, no view state, and closing by Escape or the
		/// close button. When isNewDialogInstance is true, the block after them overrides the
		/// animation with Slide and makes the popup modal, draggable and centred in the window. It
		/// also takes its skin from the owner control.
		/// </summary>
		public ASPxSchedulerPopupForm(ASPxWebControl ownerControl, bool isNewDialogInstance = false)
			: base(ownerControl) {
			PopupAnimationType = AnimationType.Fade;
			EnableViewState = false;
			CloseOnEscape = true;
			CloseAction = CloseAction.CloseButton;
			if (isNewDialogInstance) {
				ParentSkinOwner = ownerControl;
				EnableClientSideAPI = true;
				PopupAnimationType = AnimationType.Slide;
				EnableViewState = false;
				Modal = true;
				AllowDragging = true;
				PopupHorizontalAlign = PopupHorizontalAlign.WindowCenter;
				PopupVerticalAlign = PopupVerticalAlign.WindowCenter;
			}
		}
		/// <summary>
		/// Returning false leaves the page body scrollable while the modal popup is shown.
		/// </summary>
		protected override bool HideBodyScrollWhenModal() {
			return false;
		}
		/// <summary>
		/// Returns false without calling the base or reading the state string, so no saved window
		/// state is applied.
		/// </summary>
		protected override bool LoadWindowsState(string state) {
			return false;
		}
	}
	#endregion
	#region ASPxSchedulerModalWindowForm
	[System.ComponentModel.ToolboxItem(false)]
	public class ASPxSchedulerModalWindowForm : ASPxPopupControl {
		public ASPxSchedulerModalWindowForm(ASPxWebControl ownerControl)
			: base(ownerControl) {
			this.ParentSkinOwner = ownerControl;
			this.EnableViewState = false;
			CloseOnEscape = true;
			CloseAction = CloseAction.CloseButton;
			EnableClientSideAPI = true;
			PopupAnimationType = AnimationType.Slide;
			PopupHorizontalAlign = PopupHorizontalAlign.WindowCenter;
			PopupVerticalAlign = PopupVerticalAlign.WindowCenter;
			// Adaptivity depends on the window's inner width; when it applies, the popup is
			// centred both vertically and horizontally.
			SettingsAdaptivity.Mode = PopupControlAdaptivityMode.OnWindowInnerWidth;
			SettingsAdaptivity.VerticalAlign = PopupAdaptiveVerticalAlign.Center;
			SettingsAdaptivity.HorizontalAlign = PopupAdaptiveHorizontalAlign.Center;
		}
		protected override bool HideBodyScrollWhenModal() {
			return false;
		}
		protected override bool LoadWindowsState(string state) {
			return false;
		}
		protected override Style CreateControlStyle() {
			Style style = base.CreateControlStyle();
			// Adds the "dxsc-modal" class and the control's own CssClass to the style built by the
			// base class.
			RenderUtils.AppendCssClass(style, "dxsc-modal " + CssClass);
			return style;
		}
	}
	#endregion
	#region ASPxSchedulerInplacePopupForm
	[System.ComponentModel.ToolboxItem(false)]
	public class ASPxSchedulerInplacePopupForm : ASPxSchedulerPopupForm {
		/// <summary>
		/// Calls the popup form constructor without the dialog flag, so this form keeps the Fade,
		/// non-modal setup.
		/// </summary>
		public ASPxSchedulerInplacePopupForm(ASPxWebControl ownerControl)
			: base(ownerControl) {
			ShowHeader = false;
		}
		protected override bool IsDefaultAppearanceEnabled() {
			return false;
		}
	}
	#endregion
}
