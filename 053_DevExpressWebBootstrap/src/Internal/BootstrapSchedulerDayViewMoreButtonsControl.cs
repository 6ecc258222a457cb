/*
 * Bootstrap version of the day view's more-buttons. It creates BootstrapSchedulerButton instances
 * and prepares the top and bottom buttons the same way: small sizing, the view style for that
 * edge, and an icon class when the active view's CSS classes are day-view classes.
 */
using DevExpress.Web.ASPxScheduler.Internal;
using System.Web.UI.WebControls;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerDayViewMoreButtonsControl : ASPxSchedulerDayViewMoreButtonsControl {
        public BootstrapSchedulerDayViewMoreButtonsControl(BootstrapScheduler schedulerControl, DevExpress.Web.ASPxScheduler.DayView view)
            : base(schedulerControl, view) { }
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)SchedulerControl; } }
        /// <summary>
        /// An active view that does not implement IBootstrapSchedulerView makes this cast throw.
        /// </summary>
        protected BootstrapSchedulerCssClassesBase CssClassesView { get { return ((IBootstrapSchedulerView)Scheduler.ActiveView).CssClasses; } }
        protected override ASPxButton CreateButtonControl() {
            return new BootstrapSchedulerButton();
        }
        protected override void PrepareBottomButtonControl(ASPxButton button, DayViewStyles styles) {
            // This cast relies on CreateButtonControl returning a BootstrapSchedulerButton, so the
            // two overrides must change together.
            BootstrapSchedulerButton bbutton = (BootstrapSchedulerButton)button;
            bbutton.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            styles.GetBottomMoreButtonStyle().AssignToControl(bbutton);
            BootstrapDayViewCssClasses cssClasses = CssClassesView as BootstrapDayViewCssClasses;
            // With CSS classes that are not day-view classes, the icon class stays unset and only
            // the sizing and style apply.
            if(cssClasses != null) { bbutton.CssClasses.Icon = cssClasses.GetIconBottomMoreButtonCssClassForRender(); }
        }
        protected override void PrepareTopButtonControl(ASPxButton button, DayViewStyles styles) {
            BootstrapSchedulerButton bbutton = (BootstrapSchedulerButton)button;
            bbutton.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            styles.GetTopMoreButtonStyle().AssignToControl(bbutton);
            BootstrapDayViewCssClasses cssClasses = CssClassesView as BootstrapDayViewCssClasses;
            if(cssClasses != null) { bbutton.CssClasses.Icon = cssClasses.GetIconTopMoreButtonCssClassForRender(); }
        }
    }
}
