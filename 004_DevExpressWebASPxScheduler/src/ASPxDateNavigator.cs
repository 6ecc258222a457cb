/*
 * Provides a licensed scheduler date navigator control for the designer toolbox. The base
 * constructor runs first, and the license check follows it on every construction; the control then
 * exposes its inherited settings object under its concrete DateNavigatorProperties type.
 */
namespace DevExpress.Web.ASPxScheduler {
    using System.ComponentModel;
    using System.Web.UI;
    using DevExpress.XtraScheduler;
    using DevExpress.Web.Internal;
    using DevExpress.Data;
    using DevExpress.Web.ASPxScheduler.Drawing;
    using DevExpress.Web.ASPxScheduler.Internal;
    using System.Drawing.Design;
    using DevExpress.Web;
    using System.ComponentModel.Design;
    using System.Web.UI.WebControls;
    using DevExpress.XtraScheduler.Utils;

	[DXWebToolboxItem(true), ToolboxTabName("DX.18.1: Scheduling")]
	[LicenseProvider(typeof(DevExpress.Web.ASPxScheduler.Internal.ASPxSchedulerLicenseProvider))]
	public class ASPxDateNavigator : ASPxDateNavigatorBase {
		public ASPxDateNavigator():base() {
			DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(ASPxDateNavigator));
		}
		/// <summary>
		/// The getter casts the inherited PropertiesInternal object, so it relies on the base class
		/// storing a DateNavigatorProperties instance there.
		/// </summary>
		[DescriptionAttribute("Provides access to an object, representing the properties specific to the ASPxCalendar base class."),
AutoFormatDisable,
PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Misc"), NotifyParentProperty(true)]
		public DateNavigatorProperties Properties { get { return (DateNavigatorProperties)PropertiesInternal; } }
	}
}
