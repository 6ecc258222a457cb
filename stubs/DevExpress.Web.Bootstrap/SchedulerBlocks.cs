// Stand-in for the outside Bootstrap library's scheduler pieces that 053 names and does not hold: the view selector, status-info
// manager and visible-interval blocks' Bootstrap kinds, the Bootstrap visible-interval label and the date navigator calendar's
// properties; compiled into 053. The aliases below name the web scheduler's view repository and view base for 053, which
// imports both the web scheduler's and the scheduler core's namespaces (the WinForms scheduler stand-in has its own types of
// those names).
global using SchedulerViewRepository = DevExpress.Web.ASPxScheduler.SchedulerViewRepository;
global using SchedulerViewBase = DevExpress.Web.ASPxScheduler.SchedulerViewBase;

namespace DevExpress.Web.Bootstrap.Internal {
    using System.Linq;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Internal;

    /// <summary>The scheduler's visible interval as a Bootstrap label: the interval text in a div with the interval's classes.</summary>
    public class BootstrapSchedulerViewVisibleInterval : ASPxViewVisibleInterval {
        BootstrapSchedulerViewVisibleIntervalCssClasses cssClasses;
        public BootstrapSchedulerViewVisibleIntervalCssClasses CssClasses {
            get { return cssClasses ?? (cssClasses = new BootstrapSchedulerViewVisibleIntervalCssClasses(this)); }
        }
        protected internal override void PrepareOuterControlHierarchy() {
            base.PrepareOuterControlHierarchy();
            CssClass = CssClasses.GetControlCssClassForRender();
        }
    }

    /// <summary>The view selector as a Bootstrap button group: one button per enabled view, the active one marked active.</summary>
    public class BootstrapSchedulerViewSelectorBlock : ViewSelectorBlock {
        public BootstrapSchedulerViewSelectorBlock(BootstrapScheduler scheduler) : base(scheduler) { }
        public BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            BootstrapSchedulerViewSelectorCssClasses cssClasses = Scheduler.CssClassesViewSelector;
            ContentControl.CssClass = cssClasses.GetControlCssClassForRender();
            for(int i = 0; i < Owner.Views.Count; i++) {
                SchedulerViewBase view = Owner.Views[i];
                if(!view.Enabled) continue;
                WebControl button = new WebControl(HtmlTextWriterTag.Button) { ID = view.Type.ToString() };
                button.Attributes["type"] = "button";
                button.Attributes["data-view"] = view.Type.ToString();
                button.CssClass = string.Join(" ", new[] { cssClasses.GetButtonCssClassForRender(), view.Type == Owner.ActiveViewType ? "active" : null }.Where(c => !string.IsNullOrEmpty(c)));
                button.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(view.ShortDisplayName)));
                ContentControl.Controls.Add(button);
            }
            if(IsBlockVisible) parent.Controls.Add(ContentControl);
        }
    }

    /// <summary>The date navigator calendar's properties: a Bootstrap calendar's, and how days with appointments are highlighted.</summary>
    public class BootstrapSchedulerDateNavigatorProperties : BootstrapCalendarProperties, IDateNavigatorCalendarProperties {
        public BootstrapSchedulerDateNavigatorProperties() { }
        public BootstrapSchedulerDateNavigatorProperties(IPropertiesOwner owner) : base(owner) { }
        public AppointmentDatesHighlightMode AppointmentDatesHighlightMode { get; set; } = AppointmentDatesHighlightMode.Bold;
    }

    /// <summary>Hosts the Bootstrap status-info manager (the scheduler's messages, with their details) for the scheduler.</summary>
    public class BootstrapSchedulerStatusInfoManagerBlock : SchedulerStatusInfoManagerBlock {
        public BootstrapSchedulerStatusInfoManagerBlock(BootstrapScheduler scheduler) : base(scheduler) { }
        public BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            ContentControl.Controls.Add(new BootstrapSchedulerStatusInfoManager { ID = "statusInfoManager", MasterControl = Owner });
            parent.Controls.Add(ContentControl);
        }
    }
}
