/*
 * Holds the calendar settings for the date navigator. It adds a highlight mode for dates that have
 * appointments. The mode is kept in the base enum property store, and BoldAppointmentDates is a
 * boolean view over the same value, so the two always agree. Assign copies the mode between
 * instances. Many inherited editor settings are declared again only to hide them from the
 * designer, IntelliSense and serialization. The clear button is forced off. The file also declares
 * a styles class that adds nothing of its own.
 */
using System.Web.UI;
using DevExpress.Web.Internal;
using System.ComponentModel;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Utils;
namespace DevExpress.Web.ASPxScheduler {
	public class DateNavigatorProperties : CalendarProperties, IDateNavigatorCalendarProperties {
		public DateNavigatorProperties() : base() { }
		public DateNavigatorProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		#region Properties
		#region BoldAppointmentDates
		/// <summary>
		/// The getter is true only for Bold, so None or any other mode reads as false. Setting true
		/// stores Bold and setting false stores None, which replaces any other mode that was set
		/// before.
		/// </summary>
		[Description("Gets or sets a value indicating if the dates which contain appointments should be shown in a bold style."), NotifyParentProperty(true), DefaultValue(true), AutoFormatDisable]
		public virtual bool BoldAppointmentDates {
			get { return AppointmentDatesHighlightMode == AppointmentDatesHighlightMode.Bold; }
			set { AppointmentDatesHighlightMode = value ? AppointmentDatesHighlightMode.Bold : AppointmentDatesHighlightMode.None; }
		}
		#endregion
		#region AppointmentDatesHighlightMode
		[Description("Specifies how to draw dates with appointments."), AutoFormatDisable, NotifyParentProperty(true), DefaultValue(AppointmentDatesHighlightMode.Bold)]
		public virtual AppointmentDatesHighlightMode AppointmentDatesHighlightMode {
			// The value is stored under the key "AppointmentDatesHighlightMode" with Bold as its
			// default. The setter calls Changed() after storing so the owner learns of the new
			// value.
			get { return (AppointmentDatesHighlightMode)GetEnumProperty("AppointmentDatesHighlightMode", AppointmentDatesHighlightMode.Bold); }
			set {
				SetEnumProperty("AppointmentDatesHighlightMode", AppointmentDatesHighlightMode.Bold, value);
				Changed();
			}
		}
		#endregion
		#endregion
		protected internal bool ForceClientRendering { get; set; }
		#region IAssignable Members
		/// <summary>
		/// base.Assign copies the inherited settings first. The highlight mode is copied only when
		/// the source is also a DateNavigatorProperties. BoldAppointmentDates needs no copy because
		/// it is derived from the mode.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			DateNavigatorProperties src = source as DateNavigatorProperties;
			if (src != null) {
				this.AppointmentDatesHighlightMode = src.AppointmentDatesHighlightMode;
			}
		}
		#endregion

		/// <summary>
		/// This member and those below pass values straight to the base members; they exist only to
		/// attach the attributes that hide them.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public CalendarClientSideEvents ClientSideEvents { get { return base.ClientSideEvents; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string ClientInstanceName { get { return base.ClientInstanceName; } set { base.ClientInstanceName = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool ConvertEmptyStringToNull { get { return base.ConvertEmptyStringToNull; } set { base.ConvertEmptyStringToNull = value; } }
		[Browsable(false), Localizable(true), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string DisplayFormatString { get { return base.DisplayFormatString; } set { base.DisplayFormatString = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool EnableClientSideAPI { get { return base.EnableClientSideAPI; } set { base.EnableClientSideAPI = value; } }
		[Browsable(false), Localizable(true), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string NullDisplayText { get { return base.NullDisplayText; } set { base.NullDisplayText = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ValidationSettings ValidationSettings { get { return base.ValidationSettings; } }

		/// <summary>
		/// Always reports false and ignores writes, so the clear button can't be turned on.
		/// ClearButtonText below likewise always returns an empty string.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), AutoFormatDisable, NotifyParentProperty(true), DefaultValue(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool ShowClearButton { get { return false; } set { } }
		[Browsable(false), Localizable(true), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), NotifyParentProperty(true), AutoFormatDisable, DefaultValue("")]
		public override string ClearButtonText { get { return string.Empty; } set { } }

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
	}
}
namespace DevExpress.Web.ASPxScheduler {
	/// <summary>
	/// Only binds the base styles to a skin owner and adds no styles of its own.
	/// </summary>
	public class DateNavigatorStyles : StylesBase {
		public DateNavigatorStyles(ISkinOwner owner) : base(owner) {
		}
	}
}
