/*
 * Turns names into client-safe identifiers and, while the mobile client application is being
 * generated, builds one window per mobile-visible view and edit mode, plus an optional logon
 * window. CreateWindows drives the process: model views become ShowViewParameters, the show-view
 * strategy turns those into MobileWindow objects, and AddToCreatedWindows keys each window by its
 * view shortcut, creates its controls once and sets aside duplicates. Two dictionaries are shared:
 * one maps a WindowShortcut string to a window Id, the other maps that Id to the window. Dispose
 * releases the set-aside duplicates, then the registered windows, then the logon window.
 */
using DevExpress.Xpo;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Templates;
using System;
using System.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.Persistent.Base;
using System.Collections.Generic;
using Newtonsoft.Json;
namespace DevExpress.ExpressApp.Mobile {

    public static class MobileStringExtensions {
        public static string ToClientIdentifier(this string str) {
            str = str.Replace('.', '_').Replace(" ", "_").TrimStart(new[] { '@' }).Replace('-', '_').Replace('/', '_');
            if (char.IsDigit(str[0])) {
                str = "_" + str;
            }
            return str;
        }
    }
    public class WindowManager : IDisposable {
    

        /// <summary>
        /// Holds the same literal that MobileWindowTemplate registers as its shared root view-model
        /// parameter.
        /// </summary>
        public const string RootViewModelKey = "RootViewModel";
        private MobileApplication application;
        private MobileWindow loginWindow;
        /// <summary>
        /// Maps a window Id (a view shortcut string) to the window whose controls were created;
        /// CreatedWindows exposes this live dictionary.
        /// </summary>
        private Dictionary<string, MobileWindow> createdWindows = new Dictionary<string, MobileWindow>();
        /// <summary>
        /// Maps a WindowShortcut string such as "Contact_DetailView$Edit" to the Id of the window
        /// built for it, so each pair of view and edit mode is built once.
        /// </summary>
        private Dictionary<string, string> createdWindowsId = new Dictionary<string, string>();
        /// <summary>
        /// Holds windows whose view shortcut was already registered; they are kept here only so
        /// they can be disposed.
        /// </summary>
        private List<IDisposable> objectsToDispose = new List<IDisposable>();

        public WindowManager(MobileApplication application) {
            this.application = application;
        }

        /// <summary>
        /// Creates the window through the application and attaches a one-shot handler, so the
        /// window is registered only when its template view changes.
        /// </summary>
        public Window CreateWindow(TemplateContext context, ICollection<Controller> controllers, bool createAllControllers, bool isMain, View view) {
            var window = (MobileWindow)application.CreateWindow(context, controllers, createAllControllers, isMain, view);
            window.TemplateViewChanged += Window_TemplateViewChanged;
            return window;
        }

        void Window_TemplateViewChanged(object sender, EventArgs e) {
            MobileWindow window = (MobileWindow)sender;
            // Unsubscribes first so that later template changes don't register the same window
            // again.
            window.TemplateViewChanged -= Window_TemplateViewChanged;
            // A window whose template is still null is not registered.
            if (window.Template != null) {
                AddToCreatedWindows(window);
            }
        }

        public string CreateWindow(IModelView modelView, DevExpress.ExpressApp.Editors.ViewEditMode viewEditMode) {
            string windowId = new WindowShortcut(modelView.Id, viewEditMode).ToString();
            string result;

            // A repeat call with the same view and mode returns the cached Id without building
            // another window.
            if (!createdWindowsId.TryGetValue(windowId, out result)) {
                MobileWindow window = CreateWindow(CreateShowViewParameters(modelView, viewEditMode));
                result = window.Id;
                createdWindowsId[windowId] = result;
            }
            return result;
        }

        /// <summary>
        /// Uses the view shortcut as the window Id. The first window with a given Id is kept and
        /// gets its controls; a later window with the same Id is queued for disposal, and the
        /// existing Id is returned.
        /// </summary>
        private string AddToCreatedWindows(MobileWindow window) {
            string windowId = window.View.CreateViewShortcut();
            window.Id = windowId;
              

            if (!createdWindows.ContainsKey(windowId)) {
                createdWindows.Add(window.Id, window);

                window.CreateControls();
                Tracing.Tracer.LogText("{0} window created successfully.", windowId);
            }
            else {
                objectsToDispose.Add(window);
            }
            return windowId;
        }

        /// <summary>
        /// Only valid while the application is generating the client. The returned window is the
        /// registered one for its view shortcut, which may be an earlier window rather than the one
        /// just created here.
        /// </summary>
        public MobileWindow CreateWindow(ShowViewParameters parameters) {
            if (!application.ClientApplicationCreating) {
                throw new InvalidOperationException("WindowManager.CreateWindow used only for building mobile application. Use XafApplication.CreateWindow() to create windows in runtime");
            }
            MobileWindow window = application.ShowViewStrategy.CreateWindow(parameters);
            var id = AddToCreatedWindows(window);
             
            return createdWindows[id];
        }

        /// <summary>
        /// List views get list parameters and detail views get root detail parameters; any other
        /// view kind, such as a dashboard, yields null.
        /// </summary>
        public ShowViewParameters CreateShowViewParameters(IModelView modelView, DevExpress.ExpressApp.Editors.ViewEditMode viewEditMode, object currentObject = null) {
            var modelListView = modelView as IModelListView;
            if (modelListView != null) {
                return CreateListShowViewParameters(modelListView);
            }
            var modelDetailView = modelView as IModelDetailView;
            if (modelDetailView != null) {
                return CreateDetailShowViewParameters(modelDetailView, viewEditMode, true, currentObject);
            }
            return null;
        }
        public ShowViewParameters CreateShowViewParametersFromShortcut(WindowShortcut windowShortcut, object currentObject = null)
        {
         var modelView = application.FindModelView(windowShortcut.ViewId);
         return CreateShowViewParameters(modelView, windowShortcut.ViewEditMode, currentObject);    
        }
        /// <summary>
        /// Without a collection source, a new object space and collection source are made for the
        /// model class type. The list view is root unless the source is a PropertyCollectionSource.
        /// </summary>
        private ShowViewParameters CreateListShowViewParameters(IModelListView modelView, CollectionSourceBase collectionSource = null) {
            if (collectionSource == null) {
                var type = ((IModelObjectView)modelView).ModelClass.TypeInfo.Type;
                collectionSource = application.CreateCollectionSource(application.CreateObjectSpace(type), type, modelView.Id, modelView.DataAccessMode, application.DefaultCollectionSourceMode);
            }
            var view = application.CreateListView(modelView, collectionSource, !(collectionSource is PropertyCollectionSource));

             return new ShowViewParameters(view);
        }
        private ShowViewParameters CreateDetailShowViewParameters(IModelDetailView modelView, DevExpress.ExpressApp.Editors.ViewEditMode viewEditMode, bool isRoot = true, object currentObject = null)
        {
            
            // Each detail window gets its own object space, and currentObject is fetched into that
            // space before the view is built.
            IObjectSpace space = application.CreateObjectSpace(modelView.ModelClass.TypeInfo.Type);
            var view = application.CreateDetailView(space, modelView, isRoot,space.GetObject(currentObject));
            view.ViewEditMode = viewEditMode;

            return new ShowViewParameters(view) { Context=TemplateContext.ApplicationWindow };
        }

        /// <summary>
        /// Returns null when the popup supplies no view. Detail views are forced into Edit mode,
        /// and the dialog controller plus its child controllers travel with the view.
        /// </summary>
        public ShowViewParameters CreatePopupActionShowViewParameters(PopupWindowShowAction action) {
            CustomizePopupWindowParamsEventArgs e = action.GetPopupWindowParams();
            if (e.View == null) {
                return null;
            }
            if (e.View is DetailView) {
                ((DetailView)e.View).ViewEditMode = DevExpress.ExpressApp.Editors.ViewEditMode.Edit;
            }
            var showViewParameters = new ShowViewParameters(e.View);

            showViewParameters.Context = application.CalculateContext(e.Context, e.View.Id);
            showViewParameters.Controllers.Add(e.DialogController);
            showViewParameters.Controllers.AddRange(e.DialogController.Controllers);
          
            return showViewParameters;
        }

        public ShowViewParameters CreateLogonActionShowViewParameters()
        {
            PopupWindowShowAction logonAction = application.GetLogonAction();
            ShowViewParameters parameters = CreatePopupActionShowViewParameters(logonAction);
            // Only the listed dialog controllers are created for the logon window, not all
            // controllers.
            parameters.CreateAllControllers = false;
            return parameters;
        }
        public ICollection<MobileWindow> CreateWindows() {

            // The logon window is built first so that its view can be skipped in the loop below.
            if (SecuritySystem.Instance != null && SecuritySystem.Instance.NeedLogonParameters)
            {
                ShowViewParameters logonParameters = CreateLogonActionShowViewParameters();
                loginWindow = CreateWindow(logonParameters);
            }
            
            foreach (IModelView mobileView in application.Model.Views) {
                // Every mobile-visible, non-dashboard view other than the logon view gets two
                // windows, one in View mode and one in Edit mode. The returned collection is the
                // live values of createdWindows.
                if (((IModelViewMobile)mobileView).MobileVisible && 
                    (loginWindow == null || mobileView.Id != loginWindow.View.Id)) {
                    if (!(mobileView is IModelDashboardView)) {
                        CreateWindow(mobileView, DevExpress.ExpressApp.Editors.ViewEditMode.View);
                        CreateWindow(mobileView, DevExpress.ExpressApp.Editors.ViewEditMode.Edit);
                    }
                }
               
            }
            return createdWindows.Values;
        }

        public static string BindToDataProperty(string propertyName) {
            // For example, "Name" becomes "$data.Name".
            return "$data." + propertyName;
        }

        public void Dispose() {
            // SafeExecutor lets each disposal run even if an earlier one throws, and
            // ThrowExceptionIfAny reports the collected failures at the end.
            SafeExecutor safeExecutor = new SafeExecutor(this);
            foreach (IDisposable window in new List<IDisposable>(objectsToDispose)) {
                safeExecutor.Dispose(window);
            }
            objectsToDispose.Clear();
            MobileWindow[] windows = createdWindows.Values.ToArray();
            // Registered windows are disposed in the reverse of the dictionary's enumeration
            // order.
            for (int i = windows.Length - 1; i >= 0; i--) {
                safeExecutor.Dispose(windows[i]);
            }
            createdWindows.Clear();
            if (loginWindow != null) {
                safeExecutor.Dispose(loginWindow);
                loginWindow = null;
            }
            safeExecutor.ThrowExceptionIfAny();
        }

        public MobileWindow LoginWindow
        {
            get { return loginWindow; }
        }

        public Dictionary<string, MobileWindow> CreatedWindows
        {
            get { return createdWindows; }
        }
    }
}
