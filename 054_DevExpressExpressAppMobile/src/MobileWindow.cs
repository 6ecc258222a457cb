/*
 * A window that keeps its client-side settings in fields (id, root flag, target, refresh flag) and
 * copies them into its MobileWindowTemplate when the id is set, the view changes or the template
 * changes. Setting ClientSideIsRoot or ClientSideTarget alone does not copy anything.
 * CreateControls and GetState create the template first if needed. GetState returns the template's
 * view-model state and adds any stored object states. Close marks the window closed and raises
 * Closed before the base close runs.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Mobile.Templates;

namespace DevExpress.ExpressApp.Mobile {
    public class MobileWindow : Window {
        /// <summary>
        /// Set only by Close and never cleared, and read through IsClosed.
        /// </summary>
        private bool isClosed;
        private string id;
        /// <summary>
        /// Switched on once a detail view is shown and copied into the template by UpdateTemplate,
        /// and nothing here switches it back off.
        /// </summary>
        private bool refreshWhenShown;
        public MobileWindow(XafApplication application, TemplateContext context, ICollection<Controller> controllers, bool isMain, bool activateControllersImmediately)
            : base(application, context, controllers, isMain, activateControllersImmediately) { }
        public object CreateControls() {
            // The template is created on first use, so the cast below has a template to work with.
            if(Template == null) {
                CreateTemplate();
            }
            // The owning MobileApplication's global model manager is what the template builds its
            // controls from.
            return (Template as MobileWindowTemplate).CreateControls(((MobileApplication)Application).GlobalModelManager);
        }
        private void UpdateTemplate() {
            // Does nothing while there is no template or when the template is of another kind, and
            // OnTemplateChanged reapplies the values once a new one is assigned.
            MobileWindowTemplate template = Template as MobileWindowTemplate;
            if(template != null) {
                template.Id = Id;
                template.ClientSideIsRoot = ClientSideIsRoot;
                template.ClientSideTarget = ClientSideTarget;
                template.RefreshWhenShown = refreshWhenShown;
            }
        }
        protected override void OnViewChanged(Frame sourceFrame) {
            // Base handling runs first, so View already refers to the new view when it is tested.
            base.OnViewChanged(sourceFrame);
            // Only a detail view sets the refresh flag, while other views leave its current value
            // as it was.
            if(View is DetailView) {
                refreshWhenShown = true;
                UpdateTemplate();
            }
        }
        protected override void OnTemplateChanged() {
            base.OnTemplateChanged();
            // Copies the stored settings onto the newly assigned template.
            UpdateTemplate();
        }
        public override bool Close(bool isForceRefresh) {
            // The flag is set and subscribers are notified before the base close, so handlers see
            // IsClosed as true even if the base close then returns false.
            isClosed = true;
            if(closed != null) {
                closed(this, EventArgs.Empty);
            }
            return base.Close(isForceRefresh);
        }
        /// <summary>
        /// Private backing delegate for Closed, and the explicit accessors forward to it.
        /// </summary>
        event EventHandler<EventArgs> closed;
        public event EventHandler<EventArgs> Closed {
            add {
                closed += value;
            }
            remove {
                closed -= value;
            }
        }
        public ViewModelManager ViewModelManager {
            get {
                return (Template as MobileWindowTemplate).ViewModelManager;
            }
        }
        public string Id {
            get {
                return id;
            }
            set {
                id = value;
                // Setting the id pushes every stored setting to the template, not only the id.
                UpdateTemplate();
            }
        }
        public bool IsClosed {
            get {
                return isClosed;
            }
        }
        /// <summary>
        /// Only stored here, and it reaches the template on the next id, view or template change.
        /// </summary>
        public Nullable<bool> ClientSideIsRoot { get; set; }
        public string ClientSideTarget { get; set; }
        [Obsolete("Use MobileWindowTemplate.RegisterClientScriptOnLoad instead.")]
        public void RegisterClientScriptOnLoad(string scriptName, string script) {
            (Template as MobileWindowTemplate).RegisterClientScriptOnLoad(scriptName, script);
        }
        [Obsolete("Use MobileWindowTemplate.RegisterClientScriptOnShow instead.")]
        public void RegisterClientScriptOnShow(string scriptName, string script) {
            (Template as MobileWindowTemplate).RegisterClientScriptOnShow(scriptName, script);
        }
        [Obsolete("Use MobileWindowTemplate.RegisterClientScriptOnHide instead.")]
        public void RegisterClientScriptOnHide(string scriptName, string script) {
            (Template as MobileWindowTemplate).RegisterClientScriptOnHide(scriptName, script);
        }
        [Obsolete("Use MobileWindowTemplate.RegisterClientScriptOnDispose instead.")]
        public void RegisterClientScriptOnDispose(string scriptName, string script) {
            (Template as MobileWindowTemplate).RegisterClientScriptOnDispose(scriptName, script);
        }
        internal IDictionary<string, object> GetState() {
            // CreateControls both creates the template and builds its controls, so the template
            // exists before its state is read.
            if(Template == null) {
                CreateControls();
            }
            MobileWindowTemplate template = (MobileWindowTemplate)Template;
            IDictionary<string, object> result = template.GetViewModelState();
            var controller = GetController<DevExpress.ExpressApp.Mobile.SystemModule.MobileDetailViewModificationsController>();
            // The PreviousObjectsState key is added only when the state manager holds at least one
            // entry, so with empty state the result has no such key.
            if(controller != null && controller.ObjectsStateManager.GetState().Count > 0) {
                result["PreviousObjectsState"] = controller.ObjectsStateManager.GetState();
            }
            return result;
        }
    }
}
