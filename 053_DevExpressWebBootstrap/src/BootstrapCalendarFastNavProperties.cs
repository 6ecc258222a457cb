/*
 * Holds the fast-navigation settings of the Bootstrap calendar. Advanced is the default display
 * mode, both in the designer default attribute and in GetDefaultDisplayMode. The popup animation
 * option is hidden from designers and serialization while still forwarding to the base value.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCalendarFastNavProperties : CalendarFastNavProperties {
		public BootstrapCalendarFastNavProperties() {
		}
		public BootstrapCalendarFastNavProperties(IPropertiesOwner owner)
			: base(owner) {
		}

		[DefaultValue(FastNavigationDisplayMode.Advanced)
		,NotifyParentProperty(true)
		,Description("Gets or sets the display mode of the calendar's fast navigation.")
		,AutoFormatEnable()]
		public override FastNavigationDisplayMode DisplayMode {
			get { return base.DisplayMode; }
			set { base.DisplayMode = value; }
		}

		[Browsable(false)
		,EditorBrowsable(EditorBrowsableState.Never)
		,DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool EnablePopupAnimation {
			get { return base.EnablePopupAnimation; }
			set { base.EnablePopupAnimation = value; }
		}

		protected override FastNavigationDisplayMode GetDefaultDisplayMode() {
			return FastNavigationDisplayMode.Advanced;
		}
	}
}
