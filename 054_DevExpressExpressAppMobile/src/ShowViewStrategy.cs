/*
 * Shows every view in the mobile app by wrapping it in a new MobileWindow and appending that
 * window to a list. The other show routes and message display throw NotSupportedException.
 * CreateWindow adds a DialogController to modal targets that lack one and marks modal windows as
 * non-root with a "blank" client target. CurrentActiveWindow is the newest window in the list that
 * is not closed. Dispose disposes the windows newest first and then empties the list.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Actions;

namespace DevExpress.ExpressApp.Mobile {
    public class ShowViewStrategy : ShowViewStrategyBase {
        /// <summary>
        /// Windows in the order they were shown. The list only grows through ShowWindow and is
        /// emptied only by Dispose.
        /// </summary>
        private List<MobileWindow> windows = new List<MobileWindow>();

        public ShowViewStrategy(XafApplication application)
            : base(application) {
        }

        private void ShowViewInMobileWindow(ShowViewParameters parameters) {
            ShowWindow(CreateWindow(parameters));
        }

        private bool IsDialogController(Controller controller) {
            return controller is DialogController;
        }

        /// <summary>
        /// Every show request comes here whatever its source, so the overrides below that throw are
        /// only reached if the base class routes to them directly.
        /// </summary>
        protected override void ShowViewCore(ShowViewParameters parameters, ShowViewSource showViewSource) {
            ShowViewInMobileWindow(parameters);
        }

        protected override void ShowViewFromCommonView(ShowViewParameters parameters, ShowViewSource showViewSource) {
            throw new NotSupportedException();
        }

        protected override void ShowViewFromLookupView(ShowViewParameters parameters, ShowViewSource showViewSource) {
            throw new NotSupportedException();
        }

        protected override void ShowViewFromNestedView(ShowViewParameters parameters, ShowViewSource showViewSource) {
            throw new NotSupportedException();
        }
        
        protected override void ShowViewInCurrentWindow(ShowViewParameters parameters, ShowViewSource showViewSource) {
            throw new NotSupportedException();
        }

        protected override void ShowViewInModalWindow(ShowViewParameters parameters, ShowViewSource sourceFrame) {
            throw new NotSupportedException();
        }

        protected override Window ShowViewInNewWindow(ShowViewParameters parameters, ShowViewSource showViewSource) {
            throw new NotSupportedException();
        }

        protected override void ShowViewInPopupWindowCore(View view, Action okDelegate, Action cancelDelegate, string okButtonCaption, string cancelButtonCaption) {
            throw new NotSupportedException();
        }

        public MobileWindow CreateWindow(ShowViewParameters parameters) {
            // A modal target with no dialog controller gets one, which gives the window accept and
            // cancel handling.
            if(parameters.TargetWindow == TargetWindow.NewModalWindow
                && !parameters.Controllers.Exists(IsDialogController)
            ) {
                DialogController dialogController = Application.CreateController<DialogController>();
                // SaveOnAccept is the negation of IsSameObjectSpace, checked against an empty
                // source with no frame and no action.
                dialogController.SaveOnAccept = !IsSameObjectSpace(parameters, new ShowViewSource(null, null));
                parameters.Controllers.Add(dialogController);
            }
            // The cast requires the application to create a MobileWindow. The context is
            // calculated by MobileApplication from the parameters' context.
            var result = (MobileWindow)Application.CreateWindow(((MobileApplication)this.Application).CalculateContext(parameters.Context, null), parameters.Controllers.ToArray(), parameters.CreateAllControllers, false, parameters.CreatedView);
            // Modal windows open on the client as non-root windows with target "blank".
            if(parameters.TargetWindow == TargetWindow.NewModalWindow) {
                result.ClientSideIsRoot = false;
                result.ClientSideTarget = "blank";
            }
            // The view is attached after the window and its controllers exist.
            result.SetView(parameters.CreatedView);
            return result;
        }
        public MobileWindow CurrentActiveWindow {
            // Null when the list is empty or every window is closed.
            get { return Windows.Where(window => !window.IsClosed).LastOrDefault(); }
        }
        public List<MobileWindow> Windows {
            get { return windows; }
        }

        /// <summary>
        /// The base strategy is disposed first. Windows are then disposed newest first from an
        /// array copy, and SafeExecutor isolates each disposal.
        /// </summary>
        public override void Dispose() {
            base.Dispose();
            var safeExecutor = new SafeExecutor(this);
            var windowsArray = windows.ToArray();
            for(var i = windowsArray.Length - 1; i >= 0; i--) {
                safeExecutor.Dispose(windowsArray[i]);
            }
            windows.Clear();
        }
        protected override void ShowMessageCore(MessageOptions options) {
            throw new NotSupportedException();
        }
        /// <summary>
        /// Only records the window; there is no duplicate check.
        /// </summary>
        public void ShowWindow(MobileWindow mobileWindow) {
            windows.Add(mobileWindow);
        }
    }
}
