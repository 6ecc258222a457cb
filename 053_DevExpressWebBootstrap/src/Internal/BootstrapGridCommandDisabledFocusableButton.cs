/*
 * A grid command column button drawn with the disabled CSS class whose click-handler arguments
 * produce no parameters.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapGridCommandDisabledFocusableButton : BootstrapGridCommandColumnButtonControl {
		public BootstrapGridCommandDisabledFocusableButton(ASPxGridCommandButtonEventArgs args, ASPxGridBase grid, 
			GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
			: base(args, grid, getClickHandlerArgs, postponeClick) {
		}
		static GetCommandColumnButtonClickHandlerArgs popupClickHandlerArgs;
		protected override GetCommandColumnButtonClickHandlerArgs GetClickHandlerArgs {
			get {
				// Each read builds new arguments whose delegate returns an empty array for any id
				// and visible index.
				return new GetCommandColumnButtonClickHandlerArgs(
					(string id, int visibleIndex) => new object[0]);
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The class is added after the base has prepared the inner control.
			AssignInnerControlCssClass("disabled");
		}
	}
}
