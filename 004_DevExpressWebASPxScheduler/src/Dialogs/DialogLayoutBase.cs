/*
 * Serves as the common base for scheduler dialogs, tying each dialog to its owning scheduler.
 * Control parts such as the callback panel, form layout and layout-builder provider come from the
 * scheduler's render service. When that service asks for immutable dialog IDs, UniqueID and
 * ClientID are built by prefixing the scheduler's own ID and a separator. Otherwise the standard
 * control IDs are used.
 */
using System;
using DevExpress.Web.ASPxScheduler.Services.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Internal.Dialogs;

namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public abstract class DialogLayoutBase<TModel> : DialogControl<TModel> ,IDialogMetadata where TModel : DialogViewModelBase {
		protected ASPxScheduler Scheduler { get; private set; }

		protected ISchedulerRenderService RenderService { 
			get { return Scheduler.Services.RenderService; }
		}

		protected DialogLayoutBase(ASPxScheduler scheduler) : base(scheduler) {
			this.Scheduler = scheduler;
		}

		/// <summary>
		/// Before base preparation runs, the CSS classes are merged and the scheduler's client ID
		/// is passed to the client object as cp_schedulerID.
		/// </summary>
		protected sealed override void PrepareControlHierarchy() {
			CssClass = RenderUtils.CombineCssClasses(CssClass, DialogCssClass);
			IClientObjectOwner dialogLayoutClient = (IClientObjectOwner)DialogLayout;
			dialogLayoutClient.JSProperties["cp_schedulerID"] = Scheduler.ClientID;
			base.PrepareControlHierarchy();
		}

		public virtual string HeaderText { 
			get { 
				return ((IViewModelOwner<DialogViewModelBase>)this).GetViewModel().DialogTitle;
			}
		}

		protected virtual string DialogCssClass {
			get { return "dxsc-dialog"; }
		}
		
		protected sealed override IDialogCallbackPanel CreateCallbackPanel() {
			return RenderService.CreateDialogCallbackPanel();
		}

		protected sealed override IDialogFormLayout CreateDialogFormLayout() {
			return RenderService.CreateDialogFormLayout();
		}

		protected sealed override ILayoutBuilderControlProvider CreateLayoutBuilderControlProvider() {
			return RenderService.CreateDialogLayoutBuilderControlProvider(this);
		}

		#region IDs rendering

		public override string UniqueID {
			get { return GetID(() => GetID(Scheduler.UniqueID, IdSeparator), () => base.UniqueID); }
		}

		public override string ClientID {
			get { return GetID(() => GetID(Scheduler.ClientID, ClientIDSeparator), () => base.ClientID); }
		}

		/// <summary>
		/// Picks between the scheduler-based ID and the standard one, depending on the render
		/// service's UseImmutableDialogIDs flag.
		/// </summary>
		private string GetID(Func<string> generateId,Func<string> fallback) {
			if (!RenderService.UseImmutableDialogIDs)
				return fallback();
			return generateId();
		} 

		/// <summary>
		/// For example, a parent ID of "sch1", separator '_' and ID "dlg" give "sch1_dlg". A null
		/// or empty parent ID returns just ID.
		/// </summary>
		private string GetID(string parentId, char separator) {
			if (!String.IsNullOrEmpty(parentId))
				return parentId + separator + ID;
			return ID;
		}
		
		#endregion

		#region IDialogMetadata
		/// <summary>
		/// Forwards to the virtual HeaderText, so overrides in derived dialogs also reach the
		/// interface.
		/// </summary>
		string IDialogMetadata.HeaderText {
			get { return HeaderText; }
		}
		
		#endregion
	}
}
