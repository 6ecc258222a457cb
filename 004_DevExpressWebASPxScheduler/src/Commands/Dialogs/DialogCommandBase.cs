/*
 * Adds view-model access to dialog commands. On first use of ViewModel, the view model is fetched
 * by searching the control tree under Control for the child whose ID is FormId, then asking it, as
 * an IViewModelOwner, for its model. The result is cached for the command's lifetime.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
using DevExpress.XtraScheduler.Services;
using System;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Dialogs;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public abstract class DialogCommandBase<TViewModel> : DialogCommandBase where TViewModel : DialogViewModelBase {
		protected DialogCommandBase(ASPxScheduler control) : base(control) { }
	}
	public abstract class DialogCommandBase<TViewModel, T> : DialogCommandBase<T> where TViewModel : IDialogViewModelBase where T : DialogViewModelBase {
		readonly Lazy<TViewModel> lazyViewModel;
		protected DialogCommandBase(ASPxScheduler control) : base(control) {
			lazyViewModel = new Lazy<TViewModel>(() => ((IViewModelOwner<TViewModel>)FindControlHelper.LookupControlRecursive(Control, FormId)).GetViewModel());
		}
		protected virtual TViewModel ViewModel {
			get { return lazyViewModel.Value; }
		}
	}
}
