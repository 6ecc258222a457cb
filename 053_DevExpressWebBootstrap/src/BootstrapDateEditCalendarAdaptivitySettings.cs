/*
 * Adaptivity settings for the date editor's drop-down calendar that set the default window inner
 * width for switching to a single month to 767, matching the DefaultValue on the redeclared
 * property, whose get and set simply delegate to the base.
 */
using System.ComponentModel;

using DevExpress;
using DevExpress.Web;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapDateEditCalendarAdaptivitySettings : DateEditCalendarAdaptivitySettings {
        public BootstrapDateEditCalendarAdaptivitySettings(IPropertiesOwner owner) : base(owner) { }

        protected override int DefaultSwitchToSingleMonthAtWindowInnerWidth {
            get { return 767; }
        }

        [DefaultValue(767)]
        public override int SwitchToSingleMonthAtWindowInnerWidth {
            get { return base.SwitchToSingleMonthAtWindowInnerWidth; }
            set { base.SwitchToSingleMonthAtWindowInnerWidth = value; }
        }
    }
}
