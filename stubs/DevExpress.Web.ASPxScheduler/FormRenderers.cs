// Stand-in for the web scheduler's form renderers (each puts one of 004's dialogs into a modal popup) and its layout builder (the
// areas of the scheduler's markup: toolbar, navigators, main area, status), that fragment 053's Bootstrap scheduler derives from
// (written from those callers; compiled into 004).
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>Renders one of the scheduler's forms: a popup (with the form's id) holding the form's control.</summary>
    public abstract class FormRendererBase {
        protected FormRendererBase(ASPxScheduler control) { Control = control; }
        protected internal ASPxScheduler Control { get; private set; }
        /// <summary>The form's name (its class name without the renderer words, e.g. "GotoDateDialog").</summary>
        protected internal virtual string FormName { get { return GetType().Name.Replace("Bootstrap", string.Empty).Replace("Scheduler", string.Empty).Replace("Renderer", string.Empty); } }
        /// <summary>The id of the form's popup.</summary>
        protected internal virtual string FormContainerId { get { return FormName + "Container"; } }
        /// <summary>Where the form shows: in a popup window.</summary>
        public virtual SchedulerFormVisibility FormContainerVisibility { get { return SchedulerFormVisibility.PopupWindow; } }
        /// <summary>The form's control: the scheduler's dialog for this form.</summary>
        protected abstract Control CreateDefaultFormControl();
        protected internal virtual ASPxPopupControl CreateModalWindowForm(WebControl parent) {
            ASPxPopupControl popup = new ASPxPopupControl(Control) { ID = FormContainerId, Modal = true };
            parent.Controls.Add(popup);
            return popup;
        }
        /// <summary>Puts the form into its popup inside the parent (nothing when the form is not shown); returns the popup.</summary>
        public ASPxPopupControl RenderForm(WebControl parent) {
            if(FormContainerVisibility == SchedulerFormVisibility.None) return null;
            ASPxPopupControl popup = CreateModalWindowForm(parent);
            Control form = CreateDefaultFormControl();
            if(form != null) popup.Controls.Add(form);
            return popup;
        }
    }
    /// <summary>A form renderer whose popup adapts to the window; the popup takes the form's css class.</summary>
    public abstract class ResponsiveFormRenderer : FormRendererBase {
        protected ResponsiveFormRenderer(ASPxScheduler control) : base(control) { }
        /// <summary>The css class of the form's popup.</summary>
        protected internal virtual string FormClassName { get { return "dxsc-form"; } }
        protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
            ASPxPopupControl popup = base.CreateModalWindowForm(parent);
            popup.CssClass = FormClassName;
            return popup;
        }
    }
    public class AppointmentDialogRenderer : ResponsiveFormRenderer {
        public AppointmentDialogRenderer(ASPxScheduler control) : base(control) { }
        protected override Control CreateDefaultFormControl() { return new AppointmentEditDialogLayout(Control); }
    }
    public class GotoDateDialogRenderer : ResponsiveFormRenderer {
        public GotoDateDialogRenderer(ASPxScheduler control) : base(control) { }
        protected override Control CreateDefaultFormControl() { return new GotoDateDialogLayout(Control); }
    }
    public class RecurrentAppointmentDeleteDialogRenderer : ResponsiveFormRenderer {
        public RecurrentAppointmentDeleteDialogRenderer(ASPxScheduler control) : base(control) { }
        protected override Control CreateDefaultFormControl() { return new RecurrentAppointmentDeleteDialogLayout(Control); }
    }
    public class RecurrentAppointmentEditDialogRenderer : ResponsiveFormRenderer {
        public RecurrentAppointmentEditDialogRenderer(ASPxScheduler control) : base(control) { }
        protected override Control CreateDefaultFormControl() { return new RecurrentAppointmentEditDialogLayout(Control); }
    }
    public class RemindersDialogRenderer : ResponsiveFormRenderer {
        public RemindersDialogRenderer(ASPxScheduler control) : base(control) { }
        protected override Control CreateDefaultFormControl() { return new ReminderDialogLayout(Control); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Native {
    /// <summary>Makes the namespace that 053's appointment dialog files import (they use none of its types).</summary>
    public static class SchedulerNativeNamespace { }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    /// <summary>Builds the scheduler's markup areas: a root div holding the toolbar, the navigators, the main (view) area, a separator and the
    /// status areas, each a div that content is added to.</summary>
    public class SchedulerLayoutBuilder {
        WebControl root, toolbar, mainArea, resourceNavigator, statusInfoManager, statusInformation, separator, viewNavigator, viewSelector, viewVisibleInterval;
        public SchedulerLayoutBuilder(ASPxScheduler scheduler) { Scheduler = scheduler; }
        protected ASPxScheduler Scheduler { get; private set; }
        /// <summary>Makes the areas, in their order.</summary>
        public void CreateLayout() {
            CreateRootElement();
            CreateToolbarArea();
            CreateResourceNavigatorArea();
            CreateMainArea();
            CreateSeparatorArea();
            CreateStatusInfoManagerArea();
            CreateStatusInformationArea();
        }
        static WebControl AddDiv(WebControl parent, string cssClass) {
            WebControl div = new WebControl(HtmlTextWriterTag.Div) { CssClass = cssClass };
            if(parent != null) parent.Controls.Add(div);
            return div;
        }
        protected virtual void CreateRootElement() { root = AddDiv(null, "dxsc-main"); }
        protected virtual void CreateToolbarArea() {
            toolbar = AddDiv(root, "dxsc-toolbar");
            viewNavigator = AddDiv(toolbar, "dxsc-view-navigator");
            viewVisibleInterval = AddDiv(toolbar, "dxsc-visible-interval");
            viewSelector = AddDiv(toolbar, "dxsc-view-selector");
        }
        protected virtual void CreateResourceNavigatorArea() { resourceNavigator = AddDiv(root, "dxsc-resource-navigator"); }
        protected virtual void CreateMainArea() { mainArea = AddDiv(root, "dxsc-main-area"); }
        protected virtual void CreateSeparatorArea() { separator = AddDiv(root, "dxsc-separator"); }
        protected virtual void CreateStatusInfoManagerArea() { statusInfoManager = AddDiv(root, "dxsc-status-info-manager"); }
        protected virtual void CreateStatusInformationArea() { statusInformation = AddDiv(root, "dxsc-status-info"); }
        public virtual WebControl GetRootElement() { return root; }
        public virtual void AddContentToMainArea(Control control) { mainArea.Controls.Add(control); }
        public virtual void AddContentToResourceNavigatorArea(Control control) { resourceNavigator.Controls.Add(control); }
        public virtual void AddContentToStatusInfoManagerArea(Control control) { statusInfoManager.Controls.Add(control); }
        public virtual void AddContentToViewNavigatorArea(Control control) { viewNavigator.Controls.Add(control); }
        public virtual void AddContentToViewSelectorArea(Control control) { viewSelector.Controls.Add(control); }
        public virtual void AddContentToViewVisibleIntervalArea(Control control) { viewVisibleInterval.Controls.Add(control); }
        public virtual bool HasSeparatorArea() { return true; }
        public virtual void AddContentToSeparatorArea(Control control) { separator.Controls.Add(control); }
        /// <summary>Sets the areas' attributes before rendering: the root takes the scheduler's attributes and visibility.</summary>
        public virtual void PrepareHierarchy() {
            RenderUtils.AssignAttributes(Scheduler, root);
            RenderUtils.SetVisibility(root, Scheduler.Visible, true);
        }
    }
}
