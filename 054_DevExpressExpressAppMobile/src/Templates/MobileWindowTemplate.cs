/*
 * Describes one mobile window as a client-side view configuration. It takes a view through
 * SetView; when CreateControls runs, it builds header commands, header actions, the view control
 * and footer actions into Components, then copies the data sources, parameters, model properties
 * and functions registered in its ViewModelManager onto itself. GetContainers hands out the same
 * action containers that CreateControls renders. View-model state round-trips through
 * GetViewModelState and RestoreViewModelState, with the "name" entry carrying the view shortcut.
 * Client scripts are collected per lifecycle event under a name and merged into one string, and
 * members marked JsonIgnore are left out when Json.NET serializes the configuration.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates.ActionContainers;
using DevExpress.Persistent.Base;
using Newtonsoft.Json;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.SystemModule;

namespace DevExpress.ExpressApp.Mobile.Templates {
    public class MobileWindowTemplate : ViewConfig, IWindowTemplate, ILookupPopupFrameTemplate, IFrameTemplate {
        /// <summary>
        /// Key of a view-model property registered in the constructor; being internal, other
        /// classes in this assembly can use the same name.
        /// </summary>
        internal const string PreviousObjectsStateKey = "PreviousObjectsState";
        protected View view;
        private ViewModelManager viewModelManager = new ViewModelManager();
        private CommandsActionContainer headerCommandsContainer;
        private CommandsActionContainer editorCommandsContainer;
        private ComponentActionContainer headerActionsContainer;
        private ComponentActionContainer footerActionsContainer;
        private LightDictionary<string, string> onLoadScripts = new LightDictionary<string, string>();
        private LightDictionary<string, string> onShowScripts = new LightDictionary<string, string>();
        private LightDictionary<string, string> onHideScripts = new LightDictionary<string, string>();
        private LightDictionary<string, string> onDisposeScripts = new LightDictionary<string, string>();
        private NavigationActionsContainer navigationActionsContainer;
        public MobileWindowTemplate() {
            // The first two arguments identify the container, and the rest are the action category
            // names it hosts; DefaultContainer is the last container this one produces.
            headerCommandsContainer = new CommandsActionContainer("header", "PopupActions",
                "Link",
                PredefinedCategory.Edit.ToString(),
                PredefinedCategory.RecordCaption.ToString(),
                PredefinedCategory.FileOperations.ToString(),
                PredefinedCategory.View.ToString(),
                PredefinedCategory.Export.ToString(),
                PredefinedCategory.Reports.ToString(),
                PredefinedCategory.Tools.ToString(),
                PredefinedCategory.Security.ToString(),
                PredefinedCategory.Navigation.ToString(),
                PredefinedCategory.Scheduler.ToString(),
                PredefinedCategory.ObjectsCreation.ToString(),
                PredefinedCategory.Save.ToString(),
                PredefinedCategory.Options.ToString(),
                "Diagnostic",
                PredefinedCategory.QuickAccess.ToString(),
                PredefinedCategory.Unspecified.ToString()
            );
            headerActionsContainer = new ComponentActionContainer("HeaderActions");
            editorCommandsContainer = new CommandsActionContainer("", "ListView");
            footerActionsContainer = new ComponentActionContainer("FooterActions");
            // Hosts only the Files category, and it is rendered against the global model rather
            // than this window's view model.
            navigationActionsContainer = new NavigationActionsContainer(PredefinedCategory.Files.ToString());

            // RootViewModel is shared and starts as null. The three properties below exist on
            // every window, and ActionsActivity observes all changes through "*".
            var parameter = viewModelManager.RegisterParameter("RootViewModel");
            parameter.DefaultValue = null;
            parameter.Shared=true;
            viewModelManager.RegisterProperty("ActionsActivity").AddObservable("*");
            viewModelManager.RegisterProperty("ActionConfirmationMessages");
            viewModelManager.RegisterProperty(PreviousObjectsStateKey);
        }

        public void SetView(View view) {
            this.view = view;
        }


        /// <summary>
        /// List views also get a DataSourceUrl parameter. The view is wired to the view model
        /// before its controls are created, and existing controls are unlinked first, so calling
        /// this again rebuilds them.
        /// </summary>
        private Component EnsureViewControl(View view) {
            if (view is ListView) {
                var prop = viewModelManager.RegisterParameter("DataSourceUrl");
                prop.DefaultValue = null;
            }

            ViewModelAwareHelper.Setup(view, viewModelManager);
            if (view.IsControlCreated) {
                view.BreakLinksToControls();
            }

            view.CreateControls();
            return (Component)view.Control;
        }

        /// <summary>
        /// Without a view, only the action panels are built. Components is replaced on each call,
        /// while Commands and Model are appended to.
        /// </summary>
        public object CreateControls(GlobalModelManager globalModel) {
            Component control = null;
            if (view != null) {
                Pane = "detail";
                // Context menu controls for editors are built on the view before the view's own
                // control is created.
                var editorActionsController = new ContextActionsMenu(this, editorCommandsContainer.GetActionContainers().ToArray());
                editorActionsController.CreateControls(view);
                control = EnsureViewControl(view);
            }

            List<Command> commands;
            var headerCommandsPanel = (StackPanel)headerCommandsContainer.CreateControls(viewModelManager, out commands);
            Components = new List<Component>();
            // Empty header panels are skipped so that no blank strip is added.
            if (headerCommandsPanel.Components.Count != 0) {
                var headerPanel = new StackPanel {Components = new List<Component> {headerCommandsPanel}};
                headerPanel.AddStyle("width", "100%");
                headerPanel.AddStyle("paddingTop", "10px");
                Components.Add(headerPanel);
            }

            var headerActionsPanel = (StackPanel)headerActionsContainer.CreateControls(viewModelManager);
            if (headerActionsPanel.Components.Count != 0) {
                var headerPanel = new StackPanel {Components = new List<Component> {headerActionsPanel}};
                headerPanel.AddStyle("width", "100%");
                Components.Add(headerPanel);
            }

            var footerActionsPanel = (StackPanel)footerActionsContainer.CreateControls(viewModelManager);

            // Detail views are wrapped in a scroll view with a spacer whose bottom margin is 52px
            // per footer component; for example, 3 components give "156px", so content can scroll
            // clear of the footer pinned below.
            if (control!=null && view is DetailView){
                var footerContainer = new StackPanel();
                if (footerActionsPanel.Components.Count > 0){
                    footerContainer.AddStyle("marginBottom", 52 * footerActionsPanel.Components.Count + "px");
                    
                }
                control = new ScrollView() {
                    Id = "mainScrollView",
                    Components = new List<Component>() {
                        control,
                        footerContainer
                    }
                };
                control.AddStyle("width", "100%");
            }
            if (control != null) {
                Components.Add(control);
            }
            if (footerActionsPanel.Components.Count != 0) {
                var footerPanel = new StackPanel() {
                    Components = new List<Component>() {
                        footerActionsPanel,
                       
                    }
                };
                // Pins the footer to the bottom edge across the full width of the window.
                footerPanel.AddStyle("position", "absolute");
                footerPanel.AddStyle("left", "0px");
                footerPanel.AddStyle("right", "0px");
                footerPanel.AddStyle("bottom", "0px");

                Components.Add(footerPanel);
            }

            Commands.AddRange(commands);

            navigationActionsContainer.CreateControls(globalModel);

            // Parameters and plain model properties are split by exact runtime type, so a property
            // of any other subclass lands in neither Params nor Model.
            DataSources = viewModelManager.DataSources.Values.ToList();
            Params = (viewModelManager.Properties.Values.Where(prop => prop.GetType() == typeof(Parameter))).Cast<Parameter>().ToList();
            Model.AddRange(viewModelManager.Properties.Values.Where(prop => prop.GetType() == typeof(ModelProperty)).ToList());
            Functions = viewModelManager.Functions.Values.ToList();

            return this;
        }

        /// <summary>
        /// Id comes from the "name" entry, which is the same value GetViewModelState writes from
        /// the view shortcut.
        /// </summary>
        public void RestoreViewModelState(IDictionary<string, object> viewModel) {
            Id = DictionaryHelper.TryGetValue<string>(viewModel, "name");

            viewModelManager.RestoreState(viewModel);
        }

        public IDictionary<string, object> GetViewModelState() {
            IDictionary<string, object> result = viewModelManager.GetState();

            // Without a view, the state has no "name" entry.
            if (view != null) {
                result["name"] = view.CreateViewShortcut();
            }

            return result;
        }


        /// <summary>
        /// Registering a script name again replaces its earlier script, and OnLoad is rebuilt as
        /// the concatenation of all registered scripts. The three methods below follow the same
        /// rule for their events.
        /// </summary>
        public void RegisterClientScriptOnLoad(string scriptName, string script) {
            onLoadScripts[scriptName] = script;
            OnLoad = String.Concat(onLoadScripts.Values);
        }

        public void RegisterClientScriptOnShow(string scriptName, string script) {
            onShowScripts[scriptName] = script;
            OnShow = String.Concat(onShowScripts.Values);
        }

        public void RegisterClientScriptOnHide(string scriptName, string script) {
            onHideScripts[scriptName] = script;
            OnHide = String.Concat(onHideScripts.Values);
        }

        public void RegisterClientScriptOnDispose(string scriptName, string script) {
            onDisposeScripts[scriptName] = script;
            OnDispose = String.Concat(onDisposeScripts.Values);
        }

        #region IWindowTemplate
        /// <summary>
        /// Mobile windows report as not sizeable and ignore the setter; the status, focus and
        /// search-string members below likewise do nothing.
        /// </summary>
        [JsonIgnore]
        public bool IsSizeable { get { return false; } set { } }
        public void SetCaption(string caption) {
            Title = caption;
        }
        public void SetStatus(ICollection<string> statusMessages) {

        }
        [JsonIgnore]
        public IActionContainer DefaultContainer {
            get {
                return headerCommandsContainer.GetActionContainers().Last();
            }
        }
        /// <summary>
        /// Returns the header command sub-containers, then the editor command sub-containers, then
        /// the header, footer and navigation containers, in that order.
        /// </summary>
        public ICollection<IActionContainer> GetContainers() {
            List<IActionContainer> containers = new List<IActionContainer>();

            containers.AddRange(headerCommandsContainer.GetActionContainers());
            containers.AddRange(editorCommandsContainer.GetActionContainers());
            containers.Add(headerActionsContainer);
            containers.Add(footerActionsContainer);
            containers.Add(navigationActionsContainer);
            return containers;
        }

        public void FocusFindEditor() {
        }
        #endregion
        #region IFrameTemplate
        [JsonIgnore]
        public bool IsSearchEnabled { get { return false; } set { } }
        #endregion
        #region ILookupPopupFrameTemplate
        public void SetStartSearchString(string searchString) {
        }
        #endregion

        [JsonIgnore]
        public ViewModelManager ViewModelManager
        {
            get { return viewModelManager; }
        }
    }
}
