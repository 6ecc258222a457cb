/*
 * Serves a mobile client from a server-side application object, in two main paths.
 * GetClientApplicationModel logs on, builds the client's ApplicationConfig and passes it through
 * two replaceable events. ProcessRequest takes the nested view-model dictionary the client posts
 * and turns it into a stack, innermost window first. For each entry it rebuilds or reuses a
 * window, restores its state and replays any clicked action, then returns the new nested state
 * built by GetModelsState. The model manager is a static shared between all instances, created
 * once under a lock, and the Raise* methods let event handlers replace configuration, resource
 * readers, resource bytes and download mappings.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using System.Collections;
using System.ComponentModel;
using System.Data.Services;
using System.Drawing;
using System.Linq;
using System.Net;
using System.ServiceModel;
using System.Threading;
using System.Xml.Linq;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Core;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.Layout;
using DevExpress.ExpressApp.Mobile.ModelAdapter;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.ResourcesHttpHandler;
using DevExpress.ExpressApp.Mobile.Services;
using DevExpress.ExpressApp.Mobile.Services.Logical;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.General;
using DevExpress.Persistent.Base.Security;
using DevExpress.Persistent.Base.Tracing;
using DevExpress.ExpressApp.Mobile.Utils;

namespace DevExpress.ExpressApp.Mobile {
    /// <summary>
    /// Application class for the mobile platform; per-request state lives in currentViewModel and
    /// previousObjectsState, and IStateHolder exposes that state to other code.
    /// </summary>
    [ToolboxItemFilter("Xaf.Platform.Mobile")]
    [ToolboxBitmap(typeof(MobileApplication), "Resources.Toolbox_MobileApplication.ico")]
    public class MobileApplication : XafApplication, IStateHolder {
        /// <summary>
        /// Static, so it switches the layout manager for every instance at once; left false,
        /// CreateLayoutManagerCore returns the row layout manager.
        /// </summary>
        public static bool EnableExtendedDetailViewLayout = false;
        /// <summary>
        /// Held only while the shared model manager is first created in CreateModelManager.
        /// </summary>
        static readonly object sharedAppLocker = new object();
        /// <summary>
        /// One manager per process, handed to every instance; once it is set, CanLoadTypesInfo
        /// returns false so later instances skip loading types info.
        /// </summary>
        private static ApplicationModelManager sharedModelManager;
        /// <summary>
        /// Static backing for IsCompatibilityChecked, so once one instance records the check, every
        /// other instance sees it as done.
        /// </summary>
        private static bool isCompatibilityChecked = false;
        /// <summary>
        /// Runs once before the first instance and sets framework-wide statics: a multiple-master
        /// model store, a CompositeView recursion limit of -1, and no caption for collection groups
        /// in generated detail layouts.
        /// </summary>
        static MobileApplication() {
            ModelMultipleMasterStore.Instance = new MobileModelMultipleMasterStore();
            CompositeView.MaxRecursionDepth = -1;
            ModelDetailViewLayoutNodesGenerator.ShowCaptionForCollectionsGroup = false;
        }
        /// <summary>
        /// Disposed and set to null in DisposeCore, together with windowManager and mainWindow.
        /// </summary>
        private DataStoreManager dataStoreManager;
        private readonly FunctionsManager functionsManager;
        private WindowManager windowManager;
        /// <summary>
        /// Assigned by CreateMainWindow; GetModelsState and GetState use it as the bottom boundary
        /// when nesting window states.
        /// </summary>
        private Window mainWindow;
        private GlobalModelManager globalModelManager;
        /// <summary>
        /// Shared with every template that CreateDefaultTemplate builds.
        /// </summary>
        internal readonly JsonSerializationHelper jsonSerializationHelper = new JsonSerializationHelper();
        /// <summary>
        /// Registers the "ActionsActivity" global property with the "*" observable, and a startup
        /// script under a fixed name, so a later call with the same name replaces that script. It
        /// then sets defaults and adds three plist entries through EnsurePhoneGapPlugin, which
        /// skips exact duplicates.
        /// </summary>
        public MobileApplication() {
            AdditionalPhoneGapPlugins = new List<string>();
            dataStoreManager = new DataStoreManager(this);
            functionsManager = new FunctionsManager(this);
            windowManager = new WindowManager(this);
            globalModelManager = new GlobalModelManager();
            globalModelManager.RegisterProperty("ActionsActivity").AddObservable("*");
            RegisterClientScriptOnApplicationStart("DisableCORSError", "AppPlayer.Utils.showError.CORS = false;");
            CheckCompatibilityType = CheckCompatibilityType.ModuleInfo;
            DatabaseUpdateMode = DatabaseUpdateMode.Never;
            OptimizedControllersCreation = true;
            EnsurePhoneGapPlugin("<config-file platform=\"ios\" parent=\"NSCameraUsageDescription\" target=\"*-Info.plist\">\r\n                <string>Camera Access Required</string>\r\n                </config-file>");
            EnsurePhoneGapPlugin("<edit-config target=\"NSLocationWhenInUseUsageDescription\" file=\"*-Info.plist\" mode=\"merge\">\r\n                <string>Geolocation Access Required</string>\r\n                </edit-config>");
            EnsurePhoneGapPlugin("<edit-config target=\"NSPhotoLibraryUsageDescription\" file=\"*-Info.plist\" mode=\"merge\">\r\n                <string>Photo Library Access Required</string>\r\n                </edit-config>");
        }
        protected override bool IsCompatibilityChecked {
            get {
                return isCompatibilityChecked;
            }
            set {
                isCompatibilityChecked = value;
            }
        }
        /// <summary>
        /// The simple flag is ignored; the static EnableExtendedDetailViewLayout alone decides
        /// which manager is returned.
        /// </summary>
        protected override LayoutManager CreateLayoutManagerCore(bool simple) {
            if(EnableExtendedDetailViewLayout) {
                return new MobileLayoutManager();
            } else {
                return new MobileRowLayoutManager();
            }
        }
        /// <summary>
        /// Left empty, so no per-user model differences are loaded on top of the shared model.
        /// </summary>
        protected override void LoadUserDifferences() {
        }
        /// <summary>
        /// Lets SetLogonParametersForUIBuilder fill logon parameters, logs on, then builds the
        /// config. CustomizeApplicationConfig handlers run first, then ApplicationConfigCustomized
        /// handlers, which see the first result. A logon failure becomes an
        /// InvalidOperationException that carries only the original message.
        /// </summary>
        public ApplicationConfig GetClientApplicationModel(string serviceUrl) {
            Tracer.LogText("Starting Mobile application building.");
            if(SecuritySystem.Instance != null && SecuritySystem.Instance.NeedLogonParameters) {
                SetLogonParametersForUIBuilder(SecuritySystem.LogonParameters);
            }
            try {
                Logon();
            } catch(Exception e) {
                throw new InvalidOperationException("Ensure that the MobileApplication.SetLogonParametersForUIBuilder method is overridden in your " + GetType().Name + " class and valid logon parameters are specified in it. The current error: " + e.Message);
            }
            // While this flag is true, OnCustomizeLanguage raises the base language event instead
            // of InternalCustomizeLanguage.
            clientApplicationCreating = true;
            InitializeLanguage();
            ApplicationConfig clientApplication = new MobileModelBuilder(this).Build(serviceUrl);
            CustomizePlatformLayout(clientApplication);
            if(customizeApplicationConfig != null) {
                CustomizeApplicationConfigEventArgs args = new CustomizeApplicationConfigEventArgs();
                args.ApplicationConfig = clientApplication;
                customizeApplicationConfig(this, args);
                // A handler that sets ApplicationConfig to null leaves the config built so far in
                // place.
                if(args.ApplicationConfig != null) {
                    clientApplication = args.ApplicationConfig;
                }
            }
            if(mobileModelCustomized != null) {
                CustomizeApplicationConfigEventArgs args = new CustomizeApplicationConfigEventArgs();
                args.ApplicationConfig = clientApplication;
                mobileModelCustomized(this, args);
                if(args.ApplicationConfig != null) {
                    clientApplication = args.ApplicationConfig;
                }
            }
            clientApplicationCreating = false;
            Tracer.LogText("Mobile application built.");
            return clientApplication;
        }
        /// <summary>
        /// Acts only for SplitterAsSlideout: the first platform named "TabletRule" gets the
        /// "slideout" layout, and other platforms or later matches keep theirs.
        /// </summary>
        private void CustomizePlatformLayout(ApplicationConfig appConfig){
            if(TabletLayoutType == TabletLayoutType.SplitterAsSlideout){
                foreach(Platform platform in appConfig.Platforms){
                    if(platform.Name == "TabletRule"){
                        platform.Layout = "slideout";
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// Logon parameters are stored in cookies keyed by ApplicationName.
        /// </summary>
        protected override SettingsStorage CreateLogonParameterStoreCore() {
            return new SettingsStorageOnCookies(ApplicationName);
        }
        /// <summary>
        /// Empty hook called before Logon in GetClientApplicationModel when security needs logon
        /// parameters; an override must fill the given object with values that can log on, or
        /// building the client model fails.
        /// </summary>
        protected virtual void SetLogonParametersForUIBuilder(object logonParameters) {
        }
        /// <summary>
        /// Returning true makes CreateModelManager hand out the static shared manager; a subclass
        /// returning false gets a new manager on each call.
        /// </summary>
        protected override bool IsSharedModel {
            get {
                return true;
            }
        }
        /// <summary>
        /// Types info loads only before the shared manager exists, or when the model is not shared.
        /// </summary>
        protected override bool CanLoadTypesInfo() {
            return base.CanLoadTypesInfo() && (!IsSharedModel || sharedModelManager == null);
        }
        /// <summary>
        /// Double-checked locking: the outer null test avoids the lock once the manager exists, and
        /// the inner test stops a second thread that waited on the lock from building another
        /// manager. lockTaken ensures Monitor.Exit runs only if Enter succeeded, even when base
        /// creation throws.
        /// </summary>
        protected override ApplicationModelManager CreateModelManager(IEnumerable<Type> boModelTypes) {
            bool lockTaken = false;
            try {
                if(IsSharedModel) {
                    if(sharedModelManager == null) {
                        object sharedModelLocker = sharedAppLocker;
                        Monitor.Enter(sharedModelLocker, ref lockTaken);
                        if(sharedModelManager == null) {
                            sharedModelManager = base.CreateModelManager(boModelTypes);
                            // The shared unchangeable model is flagged as having multiple masters,
                            // in line with the multiple-master store set in the static
                            // constructor.
                            sharedModelManager.GetUnchangeableModel().HasMultipleMasters = true;
                        }
                    }
                    return sharedModelManager;
                }
            } finally {
                if(lockTaken) {
                    Monitor.Exit(sharedAppLocker);
                }
            }
            return base.CreateModelManager(boModelTypes);
        }
        protected override ShowViewStrategyBase CreateShowViewStrategy() {
            return new ShowViewStrategy(this);
        }
        /// <summary>
        /// Every property collection source is opened for adding and removing, whatever the base
        /// method set.
        /// </summary>
        protected override PropertyCollectionSource CreatePropertyCollectionSourceCore(IObjectSpace objectSpace, Type masterObjectType, object masterObject, IMemberInfo memberInfo, CollectionSourceDataAccessMode dataAccessMode, CollectionSourceMode mode) {
            PropertyCollectionSource propertyCollectionSource = base.CreatePropertyCollectionSourceCore(objectSpace, masterObjectType, masterObject, memberInfo, dataAccessMode, mode);
            propertyCollectionSource.SetAllowAdd(true);
            propertyCollectionSource.SetAllowRemove(true);
            return propertyCollectionSource;
        }
        protected override IFrameTemplate CreateDefaultTemplate(TemplateContext context) {
            return new MobileFrameTemplateFactory(jsonSerializationHelper).CreateTemplate(context);
        }
        /// <summary>
        /// Every window is a MobileWindow; ShowViewStrategy.Windows and ProcessRequest cast to that
        /// type.
        /// </summary>
        protected override Window CreateWindowCore(TemplateContext context, ICollection<Controller> controllers, bool isMain, bool activateControllersImmediately) {
            MobileWindow window = new MobileWindow(this, context, controllers, isMain, activateControllersImmediately);
            return window;
        }
        [Obsolete("Instead, call the Tracing.Initialize method and pass your trace log path to it in the Application_Start method located in the Global.asax.cs (Global.asax.vb) file, before the MobileApplication instance is created.")]
        [EditorBrowsable(EditorBrowsableState.Never),
         Browsable(false)]
        protected override string GetTraceLogDirectory(){
            return PathHelper.GetApplicationFolder();
        }
        /// <summary>
        /// Returns null when security needs no logon parameters; SecuritySystem.Instance is read
        /// without a null test here.
        /// </summary>
        public PopupWindowShowAction GetLogonAction() {
            if(SecuritySystem.Instance.NeedLogonParameters) {
                return CreateLogonAction();
            }
            return null;
        }
        /// <summary>
        /// Re-exposes the protected base method to other classes in the assembly.
        /// </summary>
        protected internal new TemplateContext CalculateContext(TemplateContext context, string viewID) {
            return base.CalculateContext(context, viewID);
        }
        /// <summary>
        /// The client nests windows outermost-first through "RootViewModel". For {A, RootViewModel:
        /// {B, RootViewModel: {C}}} the pushes are A, B, C, so pops give C, B, A and the bottom
        /// window is rebuilt first.
        /// </summary>
        protected internal static Stack<IDictionary<string, object>> DeserializeViewModels(IDictionary<string, object> viewModel) {
            Stack<IDictionary<string, object>> windowsStack = new Stack<IDictionary<string, object>>();
            AddToStack(windowsStack, viewModel);
            return windowsStack;
        }
        /// <summary>
        /// Recursion stops when "RootViewModel" is missing, not a dictionary, or empty.
        /// </summary>
        private static void AddToStack(Stack<IDictionary<string, object>> windowsStack, IDictionary<string, object> viewModel) {
            windowsStack.Push(viewModel);
            if(viewModel.ContainsKey("RootViewModel")) {
                IDictionary<string, object> subViewModel = viewModel["RootViewModel"] as IDictionary<string, object>;
                if(subViewModel != null && subViewModel.Count > 0) {
                    AddToStack(windowsStack, subViewModel);
                }
            }
        }
        /// <summary>
        /// Adds "ViewModel" only when the top window is not the main window, and "GlobalModel" only
        /// when it has entries, so the result can be an empty dictionary.
        /// </summary>
        protected internal IDictionary<string, object> GetModelsState() {
            Dictionary<string, object> modelsState = new Dictionary<string, object>();
            if(ShowViewStrategy.Windows.Count > 0 && ShowViewStrategy.Windows[ShowViewStrategy.Windows.Count - 1] != mainWindow) {
                IDictionary<string, object> windowState = GetState(ShowViewStrategy.Windows, ShowViewStrategy.Windows.Count - 1);
                modelsState.Add("ViewModel", windowState);
            }
            IDictionary<string, object> globalModelState = globalModelManager.GetState();
            if(globalModelState.Count > 0) {
                modelsState.Add("GlobalModel", globalModelState);
            }
            return modelsState;
        }
        /// <summary>
        /// Mirror of DeserializeViewModels: with Windows [main, W1, W2] and index 2, W2's state
        /// gets RootViewModel = W1's state. W1 gets none because the window below it is the main
        /// window, and recursion also stops at index 0.
        /// </summary>
        protected internal IDictionary<string, object> GetState(List<MobileWindow> windows, int windowIndex) {
            MobileWindow window = windows[windowIndex];
            IDictionary<string, object> windowState = window.GetState();
            if(windowIndex > 0 && windows[windowIndex - 1] != mainWindow) {
                IDictionary<string, object> subWindowState = GetState(windows, windowIndex - 1);
                windowState["RootViewModel"] = subWindowState;
            }
            return windowState;
        }
        /// <summary>
        /// Milliseconds to block after a failed logon with a user name; zero or less disables the
        /// pause.
        /// </summary>
        private int unsuccessfulRequestDelay = 1000;
        [EditorBrowsable(EditorBrowsableState.Never),
        Browsable(false)]
        protected internal int UnauthorizedRequestDelay {
            get {
                return unsuccessfulRequestDelay;
            }
            set {
                unsuccessfulRequestDelay = value;
            }
        }
        /// <summary>
        /// Sleeps only when the base reports the failure as unhandled, the delay is positive, and
        /// the parameters are AuthenticationStandardLogonParameters with a non-empty UserName, so
        /// failures without a user name return at once.
        /// </summary>
        protected override bool OnLogonFailed(object logonParameters, Exception e) {
            bool result = base.OnLogonFailed(logonParameters, e);
            if(!result && unsuccessfulRequestDelay > 0) {
                var authenticationLogonParameters = logonParameters as AuthenticationStandardLogonParameters;
                if(authenticationLogonParameters != null && !string.IsNullOrEmpty(authenticationLogonParameters.UserName)) {
                    Thread.Sleep(unsuccessfulRequestDelay);
                }
            }
            return result;
        }
        /// <summary>
        /// When a detail view is created for the view named in the current view model, its previous
        /// object states are restored into the new object space before base raises the event.
        /// ProcessRequest shifts the state before running an action, so a view an action opens is
        /// matched against the next model.
        /// </summary>
        protected override void OnViewCreating(ViewCreatingEventArgs args) {
            if(args is DetailViewCreatingEventArgs && currentViewModel != null) {
                WindowShortcut shortcut = GetWindowShortcut(currentViewModel);
                if(shortcut != null && shortcut.ViewId == args.ViewID) {
                    RestorePreviousObjectsState(((DetailViewCreatingEventArgs)args).ObjectSpace, ((DetailViewCreatingEventArgs)args).Obj);
                }
            }
            base.OnViewCreating(args);
        }
        [Browsable(false)]
        public new int MaxLogonAttemptCount {
            get {
                return base.MaxLogonAttemptCount;
            }
            set {
                base.MaxLogonAttemptCount = value;
            }
        }
        /// <summary>
        /// Rebuilds the client's window stack bottom-up. Each pass creates a window only if none is
        /// active, creates controls for the main window once and for the active window every pass,
        /// then restores that model's state. It shifts to the next model before replaying the
        /// click, so a window the action opens becomes active and takes the next model's state
        /// instead of a new window. The finally block disposes object spaces opened for current
        /// objects, even when a step throws.
        /// </summary>
        public IDictionary<string, object> ProcessRequest(IDictionary<string, object> windowState) {
            Stack<IDictionary<string, object>> viewModelStack = DeserializeViewModels(windowState);
            bool mainWindowCreated = false;
            List<IDisposable> objectsToDispose = new List<IDisposable>();
            try {
                ShiftToNextViewState(viewModelStack);
                while(currentViewModel != null) {
                    if(ShowViewStrategy.CurrentActiveWindow == null) {
                        CreateCurrentWindow(currentViewModel, objectsToDispose);
                    }
                    if(!mainWindowCreated && MainWindow != null) {
                        ((MobileWindow)MainWindow).CreateControls();
                        mainWindowCreated = true;
                    }
                    MobileWindow window = ShowViewStrategy.CurrentActiveWindow;
                    window.CreateControls();
                    // Read before RestoreViewModelState receives the dictionary.
                    string clickedActionId = DictionaryHelper.TryExtractValue<string>(currentViewModel, "ClickedActionId");
                    object clickedActionParameter = DictionaryHelper.TryExtractValue<object>(currentViewModel, "ClickedActionParameter");
                    ((MobileWindowTemplate)window.Template).RestoreViewModelState(RemoveCurrentObjectIfNull(currentViewModel));
                    // Must precede FindAndExecuteAction so OnViewCreating and IStateHolder see the
                    // model of the window the action may open.
                    ShiftToNextViewState(viewModelStack);
                    if(clickedActionId != null) {
                        FindAndExecuteAction(clickedActionId, clickedActionParameter);
                    }
                };
                // Computed after every model is consumed, so it reflects windows opened or closed
                // by replayed actions.
                return GetModelsState();
            } finally {
                var executor = new SafeExecutor(this);
                foreach(IDisposable objectToDispose in objectsToDispose) {
                    executor.Dispose(objectToDispose);
                }
                objectsToDispose.Clear();
                objectsToDispose = null;
            }
        }
        /// <summary>
        /// Changes the given dictionary in place: a "CurrentObject" key holding null is removed,
        /// and non-null values are kept.
        /// </summary>
        protected internal static IDictionary<string, object> RemoveCurrentObjectIfNull(IDictionary<string, object> currentViewModel) {
            if(currentViewModel.ContainsKey("CurrentObject") && currentViewModel["CurrentObject"] == null) {
                currentViewModel.Remove("CurrentObject");
            }
            return currentViewModel;
        }
        /// <summary>
        /// Null when there is no "name" key; a value that is not a string makes the cast throw.
        /// </summary>
        private WindowShortcut GetWindowShortcut(IDictionary<string, object> currentViewModel) {
            object name;
            if(currentViewModel.TryGetValue("name", out name)) {
                return WindowShortcut.FromString((string)name);
            }
            return null;
        }
        /// <summary>
        /// Unauthenticated requests pass only for the logon view; anything else, including a model
        /// without a name, gets a 401 DataServiceException.
        /// </summary>
        private void CheckIfAccessAllowed(WindowShortcut windowShortcut) {
            bool accessAllowed = Security.IsAuthenticated || windowShortcut != null && IsLogonView(windowShortcut.ViewId);
            if(!accessAllowed) {
                throw new DataServiceException((int)HttpStatusCode.Unauthorized, "Unauthorized access.");
            }
        }
        /// <summary>
        /// Three cases. With no shortcut, only the main window is created. For the logon view, it
        /// shows logon parameters without a main window. For any other view, it creates the main
        /// window first, loads a dictionary "CurrentObject" by key in a new object space queued for
        /// disposal, and shows the view from the shortcut.
        /// </summary>
        private void CreateCurrentWindow(IDictionary<string, object> currentViewModel, List<IDisposable> objectsToDispose) {
            ShowViewParameters svp = null;
            var windowShortcut = GetWindowShortcut(currentViewModel);
            CheckIfAccessAllowed(windowShortcut);
            if(windowShortcut != null) {
                if(IsLogonView(windowShortcut.ViewId)) {
                    svp = WindowManager.CreateLogonActionShowViewParameters();
                } else {
                    CreateMainWindow();
                    object obj = null;
                    var typeInfo = ((IModelObjectView)FindModelView(windowShortcut.ViewId)).ModelClass.TypeInfo;
                    if(currentViewModel.ContainsKey("CurrentObject") && currentViewModel["CurrentObject"] is IDictionary<string, object>) {
                        var objectSpace = CreateObjectSpace(typeInfo.Type);
                        objectsToDispose.Add(objectSpace);
                        obj = ClientModelManager.GetObjectByKey(objectSpace, typeInfo, (IDictionary<string, object>)currentViewModel["CurrentObject"]);
                    }
                    svp = WindowManager.CreateShowViewParametersFromShortcut(windowShortcut, obj);
                }

                ShowViewStrategy.ShowView(svp, new ShowViewSource(null, null));
            } else CreateMainWindow();
        }
        /// <summary>
        /// False when there are no logon parameters; otherwise it compares against the detail view
        /// ID found for the logon parameters object.
        /// </summary>
        private bool IsLogonView(string viewId) {
            return (SecuritySystem.LogonParameters != null) &&
                   (viewId == FindDetailViewId(SecuritySystem.LogonParameters, null));
        }
        /// <summary>
        /// Looks the ID up among the active window's controllers and runs the action by its type.
        /// If no controller has it and the view is a detail view, every popup-action editor whose
        /// ActionId matches opens its popup; in other views nothing runs.
        /// </summary>
        private void FindAndExecuteAction(string clickedActionId, object clickedActionParameter) {
            MobileWindow window = ShowViewStrategy.CurrentActiveWindow;
            ActionBase action = FindAction(window.Controllers.Values, clickedActionId);
            if(action is SingleChoiceAction) {
                var singleChoiceAction = action as SingleChoiceAction;
                ChoiceActionItem selectedItem;
                // With no parameter, the default item runs; otherwise the parameter must be a
                // dictionary whose "idPath" is a string, or the casts throw.
                if(clickedActionParameter == null) {
                    var singleChoiceActionHelper = new SingleChoiceActionHelper(singleChoiceAction);
                    selectedItem = singleChoiceActionHelper.FindDefaultItem();
                } else {
                    string idPath = (string)((IDictionary<string, object>)clickedActionParameter)["idPath"];
                    selectedItem = singleChoiceAction.FindItemByIdPath(idPath);
                }
                singleChoiceAction.DoExecute(selectedItem);
            }
            if(action is ParametrizedAction) {
                ((ParametrizedAction)action).DoExecute(Convert.ChangeType(clickedActionParameter, ((ParametrizedAction)action).ValueType));
            }
            if(action is SimpleAction) {
                ((SimpleAction)action).DoExecute();
            }
            if(action is PopupWindowShowAction) {
                ShowViewStrategy.ShowView(WindowManager.CreatePopupActionShowViewParameters((PopupWindowShowAction)action), new ShowViewSource(null, null));
            }
            if(action == null && window.View is DetailView) {
                foreach(IPopupWindowShowActionEditor editor in ((DetailView)window.View).Items.Where(item => item is IPopupWindowShowActionEditor)) {
                    if(editor.ActionId == clickedActionId) {
                        editor.ShowPopupWindow();
                    }
                }
            }
        }
        /// <summary>
        /// Model differences are stored as files named "Model" in the application folder when one
        /// is found; otherwise the base store is used.
        /// </summary>
        protected override ModelDifferenceStore CreateModelDifferenceStoreCore() {
            string appFolder = PathHelper.GetApplicationFolder();
            if(!string.IsNullOrEmpty(appFolder)) {
                return new FileModelStore(appFolder, "Model");
            } else {
                return base.CreateModelDifferenceStoreCore();
            }
        }
        /// <summary>
        /// Moves the first XPObjectSpaceProvider to index 0 and keeps the others in order; does
        /// nothing if none is present.
        /// </summary>
        protected internal static void SortXPObjectSpaceProviderIsFirst(List<IObjectSpaceProvider> providers) {
            IObjectSpaceProvider xpObjectSpaceProvider = providers.Where(provider => provider is XPObjectSpaceProvider).FirstOrDefault();
            if(xpObjectSpaceProvider != null) {
                providers.Remove(xpObjectSpaceProvider);
                providers.Insert(0, xpObjectSpaceProvider);
            }
        }
        protected override void CheckCompatibilityCore() {
            base.CheckCompatibilityCore();
            SortXPObjectSpaceProviderIsFirst(objectSpaceProviders);
        }
        /// <summary>
        /// Returns the first action with that ID in controller order, or null when none matches.
        /// </summary>
        public static ActionBase FindAction(IEnumerable<Controller> controllers, string actionId) {
            foreach(Controller controller in controllers) {
                foreach(ActionBase action in controller.Actions) {
                    if(action.Id == actionId) {
                        return action;
                    }
                }
            }
            return null;
        }
        protected override ControllersManager CreateControllersManager() {
            return new MobileControllersManager(this);
        }
        protected override LogonController CreateLogonController(){
            return CreateController<MobileLogonController>();
        }
        /// <summary>
        /// Base logon-window controllers plus three mobile controllers appended after them.
        /// </summary>
        protected override List<Controller> CreateLogonWindowControllers() {
            List<Controller> controllers = base.CreateLogonWindowControllers();
            controllers.Add(new MobileCloseWindowController());
            controllers.Add(new MobileLogonWindowTemplateController());
            controllers.Add(new MobileCurrentObjectParameterController());
            return controllers;
        }
        /// <summary>
        /// After setup it ensures the show-view strategy and sets the language. Custom-member
        /// collection from the model is then turned off on the shared manager, which stays live for
        /// later instances.
        /// </summary>
        protected override void OnSetupComplete() {
            base.OnSetupComplete();
            EnsureShowViewStrategy();
            InitializeLanguage();
            if(sharedModelManager != null) {
                sharedModelManager.NeedCollectCustomMembersFromModel = false;
            }
        }
        /// <summary>
        /// Always false, so no target window gets a nested object space.
        /// </summary>
        protected override bool UseNestedObjectSpace(Frame sourceFrame, TargetWindow targetWindow, Type objectType) {
            return false;
        }
        /// <summary>
        /// If the user is still logged on after base logoff, it raises LoggingOff, logs off
        /// security, then raises LoggedOff.
        /// </summary>
        public override void LogOff() {
            base.LogOff();
            if(IsLoggedOn) {
                LoggingOffEventArgs loggingOff = new LoggingOffEventArgs(SecuritySystem.LogonParameters, false);
                OnLoggingOff(loggingOff);
                Security.Logoff();
                OnLoggedOff();
            }
        }
        /// <summary>
        /// Each call creates a new main window, overwrites mainWindow and appends it to Windows;
        /// ProcessRequest reaches it through CreateCurrentWindow.
        /// </summary>
        public Window CreateMainWindow() {
            mainWindow = CreateWindow(TemplateContext.ApplicationWindow, null, true, true);
            ShowViewStrategy.Windows.Add((MobileWindow)mainWindow);
            return mainWindow;
        }
        /// <summary>
        /// Only logs the exception; nothing is rethrown or shown.
        /// </summary>
        public virtual void HandleException(Exception exception){
            Tracer.LogError(exception);
        }

        [Browsable(false)]
        public List<string> AdditionalPhoneGapPlugins { get; private set; }

        /// <summary>
        /// Handlers may replace the document; a null result keeps the previous one, and with no
        /// handlers the input comes back unchanged.
        /// </summary>
        internal XDocument RaiseCustomizePhoneGapConfig(XDocument phoneGapConfig) {
            XDocument result = phoneGapConfig;
            if(customizePhoneGapConfig != null) {
                CustomizePhoneGapConfigEventArgs args = new CustomizePhoneGapConfigEventArgs();
                args.PhoneGapConfig = result;
                customizePhoneGapConfig(this, args);
                if(args.PhoneGapConfig != null) {
                    result = args.PhoneGapConfig;
                }
            }
            return result;
        }

        /// <summary>
        /// Handlers receive the caller's own list, so they can change it in place or hand back
        /// another list; null keeps the original.
        /// </summary>
        internal List<IMobileResourcesReader> RaiseCustomizeMobileResourcesReadersList(List<IMobileResourcesReader> resourcesReaders) {
            List<IMobileResourcesReader> result = resourcesReaders;
            if(customizeMobileResourcesReaders != null) {
                CustomizeMobileResourcesReadersListEventArgs args = new CustomizeMobileResourcesReadersListEventArgs();
                args.ResourcesReaders = resourcesReaders;
                customizeMobileResourcesReaders(this, args);
                if(args.ResourcesReaders != null) {
                    result = args.ResourcesReaders;
                }
            }
            return result;
        }

        /// <summary>
        /// Runs per named resource; a handler that sets Contents to null leaves the original bytes
        /// in place.
        /// </summary>
        internal byte[] RaiseModifyMobileResource(string name, byte[] contents)
        {
            byte[] result = contents;
            if (modifyMobileResource != null)
            {
                ModifyMobileResourceEventArgs args = new ModifyMobileResourceEventArgs();
                args.Name = name;
                args.Contents = contents;
                modifyMobileResource(this, args);
                if(args.Contents != null)
                {
                    result = args.Contents;
                }

            }
            return result;

        }

        /// <summary>
        /// Starts from a new empty dictionary, so with no handlers the result is empty, not null.
        /// </summary>
        internal Dictionary<string, string> RaiseCustomizeResourcesHandlerFileDownloaderMappings() {
            Dictionary<string, string> result = new Dictionary<string, string>();
            if(customizeResourcesHandlerFileDownloaderMappings != null) {
                var args = new ResourcesHandlerFileDownloaderMappingsEventArgs();
                args.Mappings = result;
                customizeResourcesHandlerFileDownloaderMappings(this, args);
                if(args.Mappings != null) {
                    result = args.Mappings;
                }
            }
            return result;
        }

        /// <summary>
        /// Keyed by script name; the constructor adds "DisableCORSError" here.
        /// </summary>
        LightDictionary<string, string> startUpScripts = new LightDictionary<string, string>();
        /// <summary>
        /// Registers a script that will be executed on application startup.
        /// </summary>
        /// <param name="scriptName">A script name. A script registered with the same name is replaced.</param>
        /// <param name="script">A script that is executed on application startup.</param>
        public void RegisterClientScriptOnApplicationStart(string scriptName, string script) {
            startUpScripts[scriptName] = script;
        }

        LightDictionary<string, string> beforeSendRequestScripts = new LightDictionary<string, string>();
        /// <summary>
        /// Registers a script that will be executed before each request to server.
        /// </summary>
        /// <param name="scriptName">A script name. A script registered with the same name is replaced.</param>
        /// <param name="script">A script that is executed before each request to the server.</param>
        public void RegisterClientScriptBeforeSendRequest(string scriptName, string script) {
            beforeSendRequestScripts[scriptName] = script;
        }

        /// <summary>
        /// Returns the live dictionary, so later registrations show up through this property.
        /// </summary>
        protected internal IDictionary<string, string> ClientScriptsOnApplicationStart {
            get {
                return startUpScripts;
            }
        }

        protected internal IDictionary<string, string> ClientScriptsBeforeSendRequest {
            get {
                return beforeSendRequestScripts;
            }
        }

        [Browsable(false)]
        public DataStoreManager DataStoreManager {
            get {
                return dataStoreManager;
            }
        }
        [Browsable(false)]
        public FunctionsManager FunctionsManager {
            get { return functionsManager; }
        }
        [Browsable(false)]
        public WindowManager WindowManager {
            get {
                return windowManager;
            }
        }
        /// <summary>
        /// Null until CreateMainWindow runs; ProcessRequest tests it before creating the main
        /// window's controls.
        /// </summary>
        public override Window MainWindow {
            get { return mainWindow; }
        }
        [Browsable(false)]
        public new ShowViewStrategy ShowViewStrategy {
            get { return (ShowViewStrategy)base.ShowViewStrategy; }
            set { base.ShowViewStrategy = value; }
        }
        [Browsable(false)]
        public GlobalModelManager GlobalModelManager {
            get {
                return globalModelManager;
            }
        }

        private HashSet<DevExtremeModule> additionalDevExtremeModules = new HashSet<DevExtremeModule>();
        [Browsable(false)]
        public HashSet<DevExtremeModule> AdditionalDevExtremeModules
        {
            get { return this.additionalDevExtremeModules; }
            protected set { this.additionalDevExtremeModules = value; }
        }

        /// <summary>
        /// Compares whole strings, so the same text is stored once, while different whitespace
        /// gives a separate entry.
        /// </summary>
        [Browsable(false)]
        public void EnsurePhoneGapPlugin(string plugin){
            if(!AdditionalPhoneGapPlugins.Contains(plugin)){
                AdditionalPhoneGapPlugins.Add(plugin);
            }
        }

        /// <summary>
        /// Set around the build in GetClientApplicationModel and read by OnCustomizeLanguage.
        /// </summary>
        private bool clientApplicationCreating;
        [Browsable(false)]
        public bool ClientApplicationCreating {
            get {
                return clientApplicationCreating;
            }
            protected set {
                clientApplicationCreating = value;
            }
        }
        private bool showAllNavigationGroupsAsFlatList;
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShowAllNavigationGroupsAsFlatList{
            get{
                return showAllNavigationGroupsAsFlatList;
            }
            protected set{
                showAllNavigationGroupsAsFlatList = value;
            }
        }

        /// <summary>
        /// Read by CustomizePlatformLayout during GetClientApplicationModel.
        /// </summary>
        public TabletLayoutType TabletLayoutType{
            get { return  tabletLayoutType;}
            set { tabletLayoutType = value; }
        }
        private TabletLayoutType tabletLayoutType;

        event EventHandler<CustomizeApplicationConfigEventArgs> customizeApplicationConfig;
        public event EventHandler<CustomizeApplicationConfigEventArgs> CustomizeApplicationConfig {
            add { customizeApplicationConfig += value; }
            remove { customizeApplicationConfig -= value; }
        }
        event EventHandler<CustomizePhoneGapConfigEventArgs> customizePhoneGapConfig;
        public event EventHandler<CustomizePhoneGapConfigEventArgs> CustomizePhoneGapConfig {
            add { customizePhoneGapConfig += value; }
            remove { customizePhoneGapConfig -= value; }
        }
        event EventHandler<CustomizeMobileResourcesReadersListEventArgs> customizeMobileResourcesReaders;
        public event EventHandler<CustomizeMobileResourcesReadersListEventArgs> CustomizeMobileResourcesReadersList {
            add {
                customizeMobileResourcesReaders += value;
            }
            remove {
                customizeMobileResourcesReaders -= value;
            }
        }
        event EventHandler<ModifyMobileResourceEventArgs> modifyMobileResource;
        public event EventHandler<ModifyMobileResourceEventArgs> ModifyMobileResource
        {
            add { modifyMobileResource += value; }
            remove { modifyMobileResource -= value; }
        }
        event EventHandler<ResourcesHandlerFileDownloaderMappingsEventArgs> customizeResourcesHandlerFileDownloaderMappings;
        public event EventHandler<ResourcesHandlerFileDownloaderMappingsEventArgs> CustomizeResourcesHandlerFileDownloaderMappings {
            add {
                customizeResourcesHandlerFileDownloaderMappings += value;
            }
            remove {
                customizeResourcesHandlerFileDownloaderMappings -= value;
            }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public event EventHandler<CustomizeLanguageEventArgs> InternalCustomizeLanguage {
            add{
                internalCustomizeLanguage += value;
            }
            remove{
                internalCustomizeLanguage -= value;
            }
        }
        event EventHandler<CustomizeLanguageEventArgs> internalCustomizeLanguage;
        /// <summary>
        /// While the client model is being built, the base event runs; at other times only
        /// InternalCustomizeLanguage handlers get the arguments, and with none of them nothing
        /// happens.
        /// </summary>
        protected override void OnCustomizeLanguage(CustomizeLanguageEventArgs args) {
            if(ClientApplicationCreating) {
                base.OnCustomizeLanguage(args);
            } else if (internalCustomizeLanguage != null) {
                 internalCustomizeLanguage(this, args);
            }
        }
        event EventHandler<CustomizeApplicationConfigEventArgs> mobileModelCustomized;
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public event EventHandler<CustomizeApplicationConfigEventArgs> ApplicationConfigCustomized {
            add { mobileModelCustomized += value; }
            remove { mobileModelCustomized -= value; }
        }
        /// <summary>
        /// After base disposal, the window manager, main window and data store manager are disposed
        /// through SafeExecutor and set to null, so a second call skips them.
        /// </summary>
        protected override void DisposeCore(){
            base.DisposeCore();
            var safeExecutor = new SafeExecutor(this);
            if(windowManager != null) {
                safeExecutor.Dispose(windowManager);
                windowManager = null;
            }
            if(mainWindow != null) {
                safeExecutor.Dispose(mainWindow);
                mainWindow = null;
            }
            if(dataStoreManager != null) {
                safeExecutor.Dispose(dataStoreManager);
                dataStoreManager = null;
            }
        }
        /// <summary>
        /// Expose the per-request state that ShiftToNextViewState sets.
        /// </summary>
        IDictionary<string, object> IStateHolder.ViewModel {
            get { return currentViewModel; }
        }
        IList<object> IStateHolder.ObjectsStates {
            get { return previousObjectsState; }
        }
        IDictionary<string, object> currentViewModel;
        IList<object> previousObjectsState;
        /// <summary>
        /// Creates a new MobileDetailViewModificationsController on each call to restore the states
        /// into the given object space.
        /// </summary>
        private void RestorePreviousObjectsState(IObjectSpace os, object obj) {
            var mov = CreateController<MobileDetailViewModificationsController>();
            mov.RestoreObjectsState(os, obj);
        }
        /// <summary>
        /// Clears both fields first, so an empty stack leaves currentViewModel null and ends
        /// ProcessRequest's loop; previousObjectsState stays null when "PreviousObjectsState" is
        /// missing or not a list.
        /// </summary>
        private void ShiftToNextViewState(Stack<IDictionary<string, object>> viewModelsStack) {
            currentViewModel = null;
            previousObjectsState = null;
            if(viewModelsStack.Count > 0) {
                currentViewModel = viewModelsStack.Pop();
                previousObjectsState = DictionaryHelper.TryExtractValue<object>(currentViewModel, "PreviousObjectsState") as IList<object>;
            }
        }
    }
}
