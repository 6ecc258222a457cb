/*
 * Bootstrap forward and backward navigation buttons, and the block that creates them for a given
 * time interval and resource. Each button wraps a small BootstrapSchedulerButton in a div with the
 * dxbs-sc-navbtn class. The inner button copies the base's text, tooltip and enabled state and
 * takes the scheduler's navigation button class plus an icon class for its direction. The two
 * button classes are identical except for the icon getter they call.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerForwardNavigationButton : ASPxSchedulerForwardNavigationButton {
        public BootstrapSchedulerForwardNavigationButton(BootstrapScheduler control, TimeInterval interval, Resource resource)
            : base(control, interval, resource) { }

        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Control; } }
        public WebControl Div { get; private set; }
        protected BootstrapSchedulerButton Button { get; private set; }

        /// <summary>
        /// Div and Button are created here and filled in PrepareControlHierarchy, which assumes
        /// this method has already run.
        /// </summary>
        protected override void CreateControlHierarchy() {
            Div = RenderUtils.CreateDiv();
            Controls.Add(Div);
            Button = new BootstrapSchedulerButton();
            Div.Controls.Add(Button);
        }
        protected override void PrepareControlHierarchy() {
            // The div takes InnerId, and the inner button's ID is derived from it: an InnerId of
            // navFwd gives navFwd_core.
            Div.ID = InnerId;
            RenderUtils.AppendDefaultDXClassName(Div, "dxbs-sc-navbtn");
            Button.Text = Text;
            Button.ToolTip = ToolTip;
            Button.AllowFocus = false;
            Button.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            Button.CssClasses.Control = Scheduler.CssClasses.GetNavigationButtonCssClassForRender();
            Button.CssClasses.Icon = Scheduler.CssClasses.GetIconNavigationButtonForwardCssClassForRender();
            // Enabled follows the base's IsButtonEnabled, so a button that cannot navigate renders
            // disabled instead of being removed.
            Button.Enabled = IsButtonEnabled;
            Button.ID = string.Format("{0}_core", Div.ID);
        }
    }
    public class BootstrapSchedulerBackwardNavigationButton : ASPxSchedulerBackwardNavigationButton {
        public BootstrapSchedulerBackwardNavigationButton(BootstrapScheduler control, TimeInterval interval, Resource resource)
            : base(control, interval, resource) { }

        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Control; } }
        public WebControl Div { get; private set; }
        protected BootstrapSchedulerButton Button { get; private set; }

        protected override void CreateControlHierarchy() {
            Div = RenderUtils.CreateDiv();
            Controls.Add(Div);
            Button = new BootstrapSchedulerButton();
            Div.Controls.Add(Button);
        }
        /// <summary>
        /// Same preparation as the forward button except for the backward icon getter; a change to
        /// one should be mirrored in the other.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            Div.ID = InnerId;
            RenderUtils.AppendDefaultDXClassName(Div, "dxbs-sc-navbtn");
            Button.Text = Text;
            Button.ToolTip = ToolTip;
            Button.AllowFocus = false;
            Button.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            Button.CssClasses.Control = Scheduler.CssClasses.GetNavigationButtonCssClassForRender();
            Button.CssClasses.Icon = Scheduler.CssClasses.GetIconNavigationButtonBackwardCssClassForRender();
            Button.Enabled = IsButtonEnabled;
            Button.ID = string.Format("{0}_core", Div.ID);
        }
    }
    public class BootstrapSchedulerNavigationButtonsBlock : NavigationButtonsBlock {
        public BootstrapSchedulerNavigationButtonsBlock(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        public new BootstrapScheduler Owner { get { return (BootstrapScheduler)base.Owner; } }
        /// <summary>
        /// Both factory overrides build Bootstrap buttons bound to this block's owner and pass on
        /// the interval and resource they receive.
        /// </summary>
        protected override ASPxSchedulerForwardNavigationButton CreateForwarNavigationButton(DevExpress.XtraScheduler.TimeInterval interval, DevExpress.XtraScheduler.Resource resource) {
            return new BootstrapSchedulerForwardNavigationButton(Owner, interval, resource);
        }
        protected override ASPxSchedulerBackwardNavigationButton CreateBackwardNavigationButton(DevExpress.XtraScheduler.TimeInterval interval, DevExpress.XtraScheduler.Resource resource) {
            return new BootstrapSchedulerBackwardNavigationButton(Owner, interval, resource);
        }
    }
}
