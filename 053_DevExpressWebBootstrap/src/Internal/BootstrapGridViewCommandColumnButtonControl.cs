/*
 * Adapts the command column button for the Bootstrap grid view by decorating the rendered button
 * once the base has prepared it. It appends the grid's render class for CommandColumnItem.
 * Standard command buttons get a data-toggle looked up in CommandToggles by their button type.
 * Custom buttons get "gridview-datarow-custom" plus a data-args attribute carrying their button
 * ID.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapGridViewCommandColumnButtonControl : BootstrapGridCommandColumnButtonControl {
		public BootstrapGridViewCommandColumnButtonControl(ASPxGridCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
			: base(args, grid, getClickHandlerArgs, postponeClick) { }
		public BootstrapGridViewCommandColumnButtonControl(ASPxGridCustomCommandButtonEventArgs args, ASPxGridBase grid, GetCommandColumnButtonClickHandlerArgs getClickHandlerArgs, bool postponeClick)
			: base(args, grid, getClickHandlerArgs, postponeClick) { }
		protected new BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			RenderUtils.AppendDefaultDXClassName(ButtonControl, Grid.CssClasses.GetCssClassForRender("CommandColumnItem"));
			// An adapter that is neither a command nor a custom button adapter gets only the CSS
			// class and no data attributes.
			if(AdapterInstance is GridCommandColumnButtonControl.CommandButtonAdapter)
				ButtonControl.Attributes.Add("data-toggle", BootstrapGridViewRenderHelper.CommandToggles[AdapterInstance.ButtonType]);
			else if(AdapterInstance is GridCommandColumnButtonControl.CustomButtonAdapter) {
				ButtonControl.Attributes.Add("data-toggle", "gridview-datarow-custom");
				ButtonControl.Attributes.Add("data-args", AdapterInstance.ButtonID);
			}
		}
	}
}
