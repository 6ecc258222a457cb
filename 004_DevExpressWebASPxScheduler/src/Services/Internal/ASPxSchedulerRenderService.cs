/*
 * Supplies the web scheduler's rendering pieces through an explicit ISchedulerRenderService
 * implementation bound to one ASPxScheduler. These pieces are appointment images and clock
 * controls, resource color data for the client, menu and popup-menu instances, and dialog building
 * blocks. The dialog members forward to protected virtual factories, so a subclass can substitute
 * its own callback panel, form layout or layout provider. UseImmutableDialogIDs can likewise be
 * overridden.
 */
using System;
using System.Collections.Generic;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Drawing;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Utils.Commands;
using DevExpress.Web.Internal.LayoutBuilder;
namespace DevExpress.Web.ASPxScheduler.Services.Internal {
	public class ASPxSchedulerRenderService : ISchedulerRenderService {
		protected ASPxScheduler Scheduler { get; private set; }
		public ASPxSchedulerRenderService(ASPxScheduler scheduler) {
			Scheduler = scheduler;
		}
		object ISchedulerRenderService.GetAppointmentImageRenderResult(AppointmentImageItem appointmentImageItem) {
			return SchedulerWebUtils.GetImageRenderResult(appointmentImageItem.ImageProperties);
		}
		AppointmentImageInfoCollection ISchedulerRenderService.CreateAppointmentImageCollection(AppointmentImageProvider appointmentImageProvider) {
			return new AppointmentImageInfoCollection(appointmentImageProvider);
		}
		/// <summary>
		/// Asks the layout calculator for the clock face and both hands at the given time, and
		/// combines the three images into one control.
		/// </summary>
		WebControl ISchedulerRenderService.CreateClockImageItem(HorizontalAppointmentContentLayoutCalculator aptCalculator, DateTime time) {
			ImageProperties clockFaceImage = aptCalculator.GetClockFaceImage(time);
			ImageProperties hourArrowImage = aptCalculator.GetHourArrowImage(time);
			ImageProperties minuteArrowImage = aptCalculator.GetMinuteArrowImage(time);
			AppointmentClockItemControl result = new AppointmentClockItemControl(clockFaceImage, hourArrowImage, minuteArrowImage);
			return result;
		}
		string ISchedulerRenderService.GetViewScrollCssClassName() {
			return "";
		}
		/// <summary>
		/// Appends three unkeyed entries in a fixed order: the six-color schema list, the header
		/// background color and the header text color. Each is resolved for this resource and view
		/// from the scheduler's ResourceColorSchemas. Because the entries have no keys, reordering
		/// these calls changes what each position holds.
		/// </summary>
		void ISchedulerRenderService.AddResourceStyles(List<object> clientProperties, DevExpress.XtraScheduler.Resource resource, DevExpress.Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase view) {
			clientProperties.Add(GetSchedulerColorSchemaJson(ResourceColorSchemaHelper.GetResourceColorSchema(resource, view, Scheduler.ResourceColorSchemas)));
			clientProperties.Add(HtmlConvertor.ToHtml(ResourceColorSchemaHelper.GetResourceHeaderColor(resource, view, Scheduler.ResourceColorSchemas)));
			clientProperties.Add(HtmlConvertor.ToHtml(ResourceColorSchemaHelper.GetResourceHeaderTextColor(resource, view, Scheduler.ResourceColorSchemas)));
		}
		/// <summary>
		/// The order here is the list's only contract: cell, cell border and dark cell border, then
		/// the light cell color and its two borders.
		/// </summary>
		protected List<object> GetSchedulerColorSchemaJson(SchedulerColorSchema colorSchema) {
			var result = new List<object>(){
				HtmlConvertor.ToHtml(colorSchema.Cell),
				HtmlConvertor.ToHtml(colorSchema.CellBorder),
				HtmlConvertor.ToHtml(colorSchema.CellBorderDark),
				HtmlConvertor.ToHtml(colorSchema.CellLight),
				HtmlConvertor.ToHtml(colorSchema.CellLightBorder),
				HtmlConvertor.ToHtml(colorSchema.CellLightBorderDark)};
			return result;
		}
		MenuItem ISchedulerRenderService.CreateMenuItem() {
			return new ASPxSchedulerMenuItem();
		}
		/// <summary>
		/// The scheduler is set as ParentSkinOwner only when setParentSkinOwner is true; with
		/// false, this method leaves that property unset.
		/// </summary>
		ASPxPopupMenu ISchedulerRenderService.CreatePopupMenu(bool setParentSkinOwner) {
			var result = new ASPxSchedulerPopupMenu(Scheduler);
			if(setParentSkinOwner)
				result.ParentSkinOwner = Scheduler;
			return result;
		}
		IControlBlockImplementation ISchedulerRenderService.GetControlBlockImplementation() {
			return null;
		}
		IDialogCallbackPanel ISchedulerRenderService.CreateDialogCallbackPanel() {
			return CreateDialogCallbackPanel();
		}
		IDialogFormLayout ISchedulerRenderService.CreateDialogFormLayout() {
			return CreateDialogFormLayout();
		}
		ILayoutBuilderControlProvider ISchedulerRenderService.CreateDialogLayoutBuilderControlProvider(DialogControl dialogControl) {
			return CreateDialogLayoutBuilderControlProvider(dialogControl);
		}
		protected virtual ASPxLayoutBuilderControlProvider CreateDialogLayoutBuilderControlProvider(DialogControl dialogControl) {
			return new ASPxLayoutBuilderControlProvider(dialogControl);
		}
		protected virtual IDialogFormLayout CreateDialogFormLayout() {
			return new ASPxDialogFormLayout();
		}
		protected virtual IDialogCallbackPanel CreateDialogCallbackPanel() {
			return new ASPxDialogCallbackPanel();
		}
		/// <summary>
		/// Looks up the menu image by the command's ImageName for the current page; when none is
		/// found, the item's image is left untouched.
		/// </summary>
		void ISchedulerRenderService.PrepareCommandMenuItem(MenuItem item, DevExpress.XtraScheduler.Commands.SchedulerCommand command) {
			ImageProperties menuImageProperties = Scheduler.Images.Menu.GetImageProperties(Scheduler.Page, command.ImageName);
			if(menuImageProperties != null)
				item.Image.Assign(menuImageProperties);
		}
		public virtual bool UseImmutableDialogIDs { get { return false; } }
	}
}
