/*
 * Describes the CSS class settings of the scheduler's timeline view. Five timeline-only entries
 * are stored under string keys, and each one has a designer-visible property, a registration in
 * PopulateCssClassesList and a ...ForRender getter. The time marker line also receives a default
 * class in PopulateDefaultCssClasses, so it has a value before anyone sets it. Day, date,
 * alternate date and horizontal resource headers inherited from the base are hidden from the
 * designer and serialization, but they still forward to the base.
 */
using System.ComponentModel;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTimelineViewCssClasses : BootstrapViewCssClasses {
		/// <summary>
		/// Each key ties together a property, its list entry and its render getter, so all three
		/// must use the same string.
		/// </summary>
		const string AlternateTimelineDateHeaderKey = "AlternateTimelineDateHeader";
		const string BottomLeftCornerKey = "BottomLeftCorner";
		const string TimeMarkerLineKey = "TimeMarkerLine";
		const string TimelineCellBodyKey = "TimelineCellBody";
		const string TimelineDateHeaderKey = "TimelineDateHeader";
		public BootstrapTimelineViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string AlternateTimelineDateHeader {
			get { return GetCssClass(AlternateTimelineDateHeaderKey); }
			set { SetCssClass(AlternateTimelineDateHeaderKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string BottomLeftCorner {
			get { return GetCssClass(BottomLeftCornerKey); }
			set { SetCssClass(BottomLeftCornerKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string TimeMarkerLine {
			get { return GetCssClass(TimeMarkerLineKey); }
			set { SetCssClass(TimeMarkerLineKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string TimelineCellBody {
			get { return GetCssClass(TimelineCellBodyKey); }
			set { SetCssClass(TimelineCellBodyKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string TimelineDateHeader {
			get { return GetCssClass(TimelineDateHeaderKey); }
			set { SetCssClass(TimelineDateHeaderKey, value); }
		}
		/// <summary>
		/// Hidden from IntelliSense, the property grid and markup. Code can still set the value,
		/// and it is stored by the base.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DayHeader {
			get { return base.DayHeader; }
			set { base.DayHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DateHeader {
			get { return base.DateHeader; }
			set { base.DateHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string AlternateDateHeader {
			get { return base.AlternateDateHeader; }
			set { base.AlternateDateHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string HorizontalResourceHeader {
			get { return base.HorizontalResourceHeader; }
			set { base.HorizontalResourceHeader = value; }
		}
		/// <summary>
		/// Base defaults are added first. Dictionary.Add throws ArgumentException if the key is
		/// already present, so no base type may register TimeMarkerLineKey.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// The only timeline entry given a default, which makes the marker line styled even
			// when the page sets nothing.
			cssClasses.Add(TimeMarkerLineKey, TimeMarkerLineSystemCssClass);
		}
		/// <summary>
		/// All five timeline keys follow the base keys, including TimeMarkerLine, which also has a
		/// default.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string> { AlternateTimelineDateHeaderKey, BottomLeftCornerKey, TimeMarkerLineKey, TimelineCellBodyKey, TimelineDateHeaderKey });
		}
		protected internal string GetAlternateTimelineDateHeaderCssClassForRender() {
			return GetCssClassForRender(AlternateTimelineDateHeaderKey);
		}
		protected internal string GetBottomLeftCornerCssClassForRender() {
			return GetCssClassForRender(BottomLeftCornerKey);
		}
		/// <summary>
		/// Reads the marker line class for rendering. Unless it was overridden, this is where the
		/// default from PopulateDefaultCssClasses is expected to show up.
		/// </summary>
		protected internal string GetTimeMarkerLineCssClassForRender() {
			return GetCssClassForRender(TimeMarkerLineKey);
		}
		protected internal string GetTimelineCellBodyCssClassForRender() {
			return GetCssClassForRender(TimelineCellBodyKey);
		}
		protected internal string GetTimelineDateHeaderCssClassForRender() {
			return GetCssClassForRender(TimelineDateHeaderKey);
		}
	}
}
