/*
 * Swaps the ASPx scheduler's appointment storage, label and status collections for Bootstrap
 * variants whose items carry CSS class names in place of colors. Each level overrides a factory
 * method: the scheduler storage creates a BootstrapAppointmentStorage, which creates the Bootstrap
 * label and status collections, which in turn create Bootstrap label and status items with
 * Color.Empty. The typed properties at each level cast the base value, so they depend on those
 * factory overrides. Default labels and statuses use class names picked by Bootstrap mode, unless
 * the scheduler requests the internal color defaults. A separate holder class stores scheduler
 * element CSS classes under string keys.
 */
#region Using
using System;
using System.Collections.Generic;
using System.Text;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Collections;
using System.Drawing;
using DevExpress.Data.Filtering;
using DevExpress.Data;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Localization;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Utils.Serializing;
#endregion
namespace DevExpress.Web.Bootstrap {
	#region BootstrapSchedulerStorage
	/// <summary>
	/// Scheduler storage that plugs in the Bootstrap appointment storage; it is hidden from the
	/// designer toolbox.
	/// </summary>
	[ToolboxItem(false)]
	public class BootstrapSchedulerStorage : ASPxSchedulerStorage {
		public BootstrapSchedulerStorage() : base() { }
		/// <summary>
		/// Binds the storage to a BootstrapScheduler, which the Scheduler property below reads back
		/// through Control.
		/// </summary>
		public BootstrapSchedulerStorage(BootstrapScheduler control) : base(control) { }
		/// <summary>
		/// The cast holds because CreateAppointmentStorage returns a BootstrapAppointmentStorage;
		/// changing that override makes this getter throw InvalidCastException.
		/// </summary>
		[
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapAppointmentStorage Appointments { get { return (BootstrapAppointmentStorage)base.Appointments; } }
		/// <summary>
		/// A null Control gives null here, and a control of another type makes the cast throw.
		/// </summary>
		protected internal new BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Control; } }
		/// <summary>
		/// Factory override that makes base.Appointments a BootstrapAppointmentStorage, which is
		/// what the typed Appointments property depends on.
		/// </summary>
		protected internal override AppointmentStorageBase CreateAppointmentStorage() {
			return new BootstrapAppointmentStorage(this);
		}
	}
	#endregion
	#region BootstrapAppointmentStorage
	/// <summary>
	/// Appointment storage whose label and status collections are the Bootstrap types, created by
	/// the two factory overrides below.
	/// </summary>
	public class BootstrapAppointmentStorage : ASPxAppointmentStorage {
		public BootstrapAppointmentStorage(ASPxSchedulerStorage storage) : base(storage) { }
		/// <summary>
		/// Typed view of base.Labels, valid because CreateAppointmentLabelCollection returns a
		/// BootstrapAppointmentLabelCollection.
		/// </summary>
		[
		XtraSerializableProperty(XtraSerializationVisibility.Content, true, false, true),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable
		]
		public new BootstrapAppointmentLabelCollection Labels { get { return (BootstrapAppointmentLabelCollection)base.Labels; } }
		/// <summary>
		/// Typed view of base.Statuses, valid because CreateAppointmentStatusCollection returns a
		/// BootstrapAppointmentStatusCollection.
		/// </summary>
		[
		XtraSerializableProperty(XtraSerializationVisibility.Content, true, false, true),
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable
		]
		public new BootstrapAppointmentStatusCollection Statuses { get { return (BootstrapAppointmentStatusCollection)base.Statuses; } }
		/// <summary>
		/// The collections reach the scheduler through this property, so it assumes the owning
		/// storage is a BootstrapSchedulerStorage.
		/// </summary>
		protected internal new BootstrapSchedulerStorage Storage { get { return (BootstrapSchedulerStorage)base.Storage; } }
		/// <summary>
		/// Passes this storage in so the label collection can find the scheduler and read its
		/// appearance options when building defaults.
		/// </summary>
		protected override IAppointmentLabelStorage CreateAppointmentLabelCollection() {
			return new BootstrapAppointmentLabelCollection(this);
		}
		/// <summary>
		/// Passes this storage in for the same reason as the label collection: to reach the
		/// scheduler's appearance options.
		/// </summary>
		protected override IAppointmentStatusStorage CreateAppointmentStatusCollection() {
			return new BootstrapAppointmentStatusCollection(this);
		}
	}
	#endregion
	#region BootstrapAppointmentLabelCollection
	/// <summary>
	/// Label collection whose public Add overloads take CSS classes; the color-based overloads stay
	/// callable but are hidden from designers and IntelliSense.
	/// </summary>
	public class BootstrapAppointmentLabelCollection : AppointmentLabelCollection {
		public BootstrapAppointmentLabelCollection() : base() { }
		/// <summary>
		/// Collections built with the parameterless constructor have no storage, so Scheduler is
		/// null and CreateDefaultContent builds the Bootstrap defaults.
		/// </summary>
		public BootstrapAppointmentLabelCollection(BootstrapAppointmentStorage appointmentStorage) { AppointmentStorage = appointmentStorage; }
		protected BootstrapAppointmentStorage AppointmentStorage { get; private set; }
		/// <summary>
		/// Null when the collection has no owning storage; otherwise it walks storage, then
		/// scheduler storage, then scheduler.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return AppointmentStorage == null ? null : AppointmentStorage.Storage.Scheduler; } }
		public int Add(string text, string backgroundCssClass, string textCssClass) {
			// Passes a null id, leaving id assignment to the base Add.
			return Add(null, text, backgroundCssClass, textCssClass);
		}
		public int Add(object id, string text, string backgroundCssClass, string textCssClass) {
			// The cast succeeds only if the created item is a BootstrapAppointmentLabel, as
			// CreateItemInstance below produces; the menu caption is not passed because the label
			// constructor reuses the text for it.
			BootstrapAppointmentLabel label = (BootstrapAppointmentLabel)CreateItem(id, text, null);
			label.BackgroundCssClass = backgroundCssClass;
			label.TextCssClass = textCssClass;
			return Add(label);
		}
		/// <summary>
		/// Forwards unchanged to the base color-based overload; hidden so that Bootstrap code uses
		/// the CSS-class overloads.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(string displayName, string menuCaption) { return base.Add(displayName, menuCaption); }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(Color color, string displayName, string menuCaption) { return base.Add(color, displayName, menuCaption); }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(string displayName, string menuCaption, Color labelColor) { return base.Add(displayName, menuCaption, labelColor); }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(object id, string displayName, string menuCaption, Color labelColor) { return base.Add(id, displayName, menuCaption, labelColor); }
		/// <summary>
		/// Note the argument order: both CSS classes come first and the text comes last, unlike the
		/// public Add; the item gets a null id.
		/// </summary>
		protected IAppointmentLabel CreateItem(string backgroundCssClass, string textCssClass, string text) {
			BootstrapAppointmentLabel label = (BootstrapAppointmentLabel)base.CreateItem(null, text, null);
			label.BackgroundCssClass = backgroundCssClass;
			label.TextCssClass = textCssClass;
			return label;
		}
		/// <summary>
		/// Every label created through the base starts with Color.Empty and empty CSS classes; the
		/// menuCaption argument is ignored because the constructor copies text into both caption
		/// fields.
		/// </summary>
		protected internal override IAppointmentLabel CreateItemInstance(object id, string text, string menuCaption) {
			return new BootstrapAppointmentLabel(id, Color.Empty, text, "", "");
		}
		/// <summary>
		/// Builds the nine standard labels from CSS classes; when the scheduler asks for Internal
		/// color mode, it returns the base color-based defaults instead.
		/// </summary>
		protected internal override UserInterfaceObjectCollection<IAppointmentLabel> CreateDefaultContent() {
			if (Scheduler != null && Scheduler.OptionsAppearance.DefaultAppointmentColorsMode == BootstrapSchedulerDefaultLabelColorsMode.Internal)
				return base.CreateDefaultContent();
			// Bootstrap 3 lacks some later utility classes (text-white, bg-dark, bg-secondary), so
			// most labels choose classes by mode.
			bool isBootstrap3 = Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
			string textClass = isBootstrap3 ? "text-primary" : "text-dark";
			// In Bootstrap 3, light-on-dark labels use "bg-primary" as their text class; in later
			// modes they use "text-white".
			string textWhiteClass = isBootstrap3 ? "bg-primary" : "text-white";
			// Built without a storage, so this inner collection never consults the scheduler
			// itself.
			BootstrapAppointmentLabelCollection labels = new BootstrapAppointmentLabelCollection();
			// Example: the None label gets background "bg-primary" in every mode; its text class
			// is "bg-primary" under Bootstrap 3 and "text-white" otherwise.
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_None), "bg-primary", textWhiteClass);
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Important), isBootstrap3 ? "alert-danger" : "bg-danger", isBootstrap3 ? "alert-danger" : "text-white");
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Business), isBootstrap3 ? "alert-info" : "bg-info", isBootstrap3 ? "alert-info" : "text-white");
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Personal), isBootstrap3 ? "alert-success" : "bg-success", isBootstrap3 ? "alert-success" : "text-white");
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_Vacation), isBootstrap3 ? "label-default" : "bg-secondary", isBootstrap3 ? "label label-default" : "text-white");
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_MustAttend), isBootstrap3 ? "alert-warning" : "bg-warning", isBootstrap3 ? "alert-warning" : "text-dark");
			// Under Bootstrap 3 the background becomes "bg-light text-muted", and "bg-light"
			// otherwise; both cases use textClass for the text.
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_TravelRequired), "bg-light" + (isBootstrap3 ? " text-muted" : ""), textClass);
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_NeedsPreparation), isBootstrap3 ? "bg-primary" : "bg-dark", textWhiteClass);
			labels.Add(SchedulerLocalizer.GetString(SchedulerStringId.AptStatus_BirthDay), "bg-white", textClass);
			return labels;
		}
	}
	#endregion
	#region BootstrapAppointmentLabel
	/// <summary>
	/// Appointment label styled by a background class and a text class; the inherited color is left
	/// empty by the constructors used here.
	/// </summary>
	public class BootstrapAppointmentLabel : AppointmentLabel {
		public BootstrapAppointmentLabel() { }
		protected internal BootstrapAppointmentLabel(object id, Color color, string text, string backgroundCssClass, string textCssClass)
			: base(id, color, text, text) {
			BackgroundCssClass = backgroundCssClass;
			TextCssClass = textCssClass;
		}
		[Description("")]
		public string BackgroundCssClass { get; set; }
		[Description("")]
		public string TextCssClass { get; set; }
		[Description(""), Localizable(false)]
		[NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable]
		public string Text {
			get { return DisplayName; }
			set { DisplayName = MenuCaption = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
	}
	#endregion
	#region BootstrapAppointmentStatusCollection
	/// <summary>
	/// Status collection whose public Add overloads take one CSS class; the color-based overloads
	/// are hidden but still forward to the base.
	/// </summary>
	public class BootstrapAppointmentStatusCollection : AppointmentStatusCollection {
		public BootstrapAppointmentStatusCollection() : base() { }
		public BootstrapAppointmentStatusCollection(BootstrapAppointmentStorage appointmentStorage) { AppointmentStorage = appointmentStorage; }
		protected BootstrapAppointmentStorage AppointmentStorage { get; private set; }
		/// <summary>
		/// Null when there is no owning storage, which is the case for the defaults collection
		/// built below.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return AppointmentStorage == null ? null : AppointmentStorage.Storage.Scheduler; } }
		public int Add(string text, string cssClass) {
			// Statuses added by text and class alone get the Custom type.
			return Add(null, AppointmentStatusType.Custom, text, cssClass);
		}
		public int Add(AppointmentStatusType type, string text, string cssClass) {
			return Add(null, type, text, cssClass);
		}
		public int Add(object id, AppointmentStatusType type, string text, string cssClass) {
			// Creates the item through the base and then sets its type and class; the cast expects
			// CreateItemInstance to produce a BootstrapAppointmentStatus.
			BootstrapAppointmentStatus status = (BootstrapAppointmentStatus)CreateItem(id, text, null);
			status.Type = type;
			status.CssClass = cssClass;
			return Add(status);
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(Color color, string displayName, string menuCaption) {
			return base.Add(color, displayName, menuCaption);
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(AppointmentStatusType type, string displayName, string menuCaption, Color color) {
			return base.Add(type, displayName, menuCaption, color);
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new int Add(object id, AppointmentStatusType type, string displayName, string menuCaption, Color color) {
			return base.Add(id, type, displayName, menuCaption, color);
		}
		/// <summary>
		/// Creates a status with a null id and the given class; its type stays Custom from
		/// CreateItemInstance.
		/// </summary>
		protected IAppointmentStatus CreateItem(string cssClass, string text) {
			BootstrapAppointmentStatus status = (BootstrapAppointmentStatus)CreateItem(null, text, null);
			status.CssClass = cssClass;
			return status;
		}
		/// <summary>
		/// New statuses default to Custom with an empty class; the menuCaption argument is ignored
		/// and the text fills both caption fields.
		/// </summary>
		protected internal override IAppointmentStatus CreateItemInstance(object id, string text, string menuCaption) {
			return new BootstrapAppointmentStatus(id, AppointmentStatusType.Custom, text, "");
		}
		/// <summary>
		/// Creates one default status for each AppointmentStatusType except Custom, in the order
		/// Enum.GetValues returns (ascending underlying value); in Internal color mode it uses the
		/// base defaults instead.
		/// </summary>
		protected internal override UserInterfaceObjectCollection<IAppointmentStatus> CreateDefaultContent() {
			if (Scheduler != null && Scheduler.OptionsAppearance.DefaultAppointmentColorsMode == BootstrapSchedulerDefaultLabelColorsMode.Internal)
				return base.CreateDefaultContent();
			BootstrapAppointmentStatusCollection statuses = new BootstrapAppointmentStatusCollection();
			System.Collections.IList names = Enum.GetValues(typeof(AppointmentStatusType));
			int count = names.Count;
			for (int i = 0; i < count; i++) {
				AppointmentStatusType type = (AppointmentStatusType)names[i];
				if (type == AppointmentStatusType.Custom)
					continue;
				// Called on the new collection, so the ids come from that collection's
				// ProvideDefaultId.
				statuses.Add(statuses.CreateDefaultStatusByType(type));
			}
			return statuses;
		}
		/// <summary>
		/// Maps a status type to a localized caption and a CSS class for the current Bootstrap
		/// mode; any type without a case keeps an empty class and empty text.
		/// </summary>
		protected internal IAppointmentStatus CreateDefaultStatusByType(AppointmentStatusType type) {
			string cssClass = "";
			string text = string.Empty;
			bool isBootstrap3 = Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
			switch (type) {
				case AppointmentStatusType.Free:
					cssClass = "bg-white";
					text = SchedulerLocalizer.GetString(SchedulerStringId.UDAptLabel_Free);
					break;
				case AppointmentStatusType.OutOfOffice:
					cssClass = isBootstrap3 ? "label-danger" : "bg-danger";
					text = SchedulerLocalizer.GetString(SchedulerStringId.UDAptLabel_OutOfOffice);
					break;
				case AppointmentStatusType.Busy:
					// Example: Busy gets "label-primary" under Bootstrap 3 and "bg-primary"
					// otherwise, with the localized Busy caption.
					cssClass = isBootstrap3 ? "label-primary" : "bg-primary";
					text = SchedulerLocalizer.GetString(SchedulerStringId.UDAptLabel_Busy);
					break;
				case AppointmentStatusType.Tentative:
					cssClass = isBootstrap3 ? "label-success" : "bg-success";
					text = SchedulerLocalizer.GetString(SchedulerStringId.UDAptLabel_Tentative);
					break;
				case AppointmentStatusType.WorkingElsewhere:
					cssClass = isBootstrap3 ? "label-info" : "bg-info";
					text = SchedulerLocalizer.GetString(SchedulerStringId.UDAptLabel_WorkingElsewhere);
					break;
			}
			return new BootstrapAppointmentStatus(ProvideDefaultId(), type, text, cssClass);
		}
	}
	#endregion
	#region BootstrapAppointmentStatus
	/// <summary>
	/// Appointment status styled by one CSS class instead of a color.
	/// </summary>
	public class BootstrapAppointmentStatus : AppointmentStatus {
		public BootstrapAppointmentStatus() { }
		protected internal BootstrapAppointmentStatus(object id, AppointmentStatusType type, string text, string cssClass)
			: base(id, type, text, text) {
			CssClass = cssClass;
			// Clears the color the base constructor may have set, so only the CSS class styles the
			// status.
			Color = Color.Empty;
		}
		[Description("")]
		public string CssClass { get; set; }
		[Description(""), Localizable(false)]
		[NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable]
		public string Text {
			get { return DisplayName; }
			set { DisplayName = MenuCaption = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
	}
	#endregion
	#region BootstrapSchedulerCssClassesBase
	/// <summary>
	/// Holds CSS classes for scheduler elements; each property stores its class under a fixed
	/// string key through GetCssClass and SetCssClass.
	/// </summary>
	public class BootstrapSchedulerCssClassesBase : BootstrapCssClasses {
		const string AppointmentKey = "Appointment";
		const string AlternateDateHeaderKey = "AlternateDateHeader";
		const string DateHeaderKey = "DateHeader";
		const string DayHeaderKey = "DayHeader";
		const string GroupSeparatorHorizontalKey = "GroupSeparatorHorizontal";
		const string GroupSeparatorVerticalKey = "GroupSeparatorVertical";
		const string HorizontalResourceHeaderKey = "HorizontalResourceHeader";
		const string VerticalResourceHeaderKey = "VerticalResourceHeader";
		const string LeftTopCornerKey = "LeftTopCorner";
		const string RightTopCornerKey = "RightTopCorner";
		const string MoreButtonKey = "MoreButton";
		/// <summary>
		/// Fixed class name for the time marker line, exposed to derived classes rather than stored
		/// under a key.
		/// </summary>
		protected const string TimeMarkerLineSystemCssClass = "dxbs-sc-tm-line";
		public BootstrapSchedulerCssClassesBase(ASPxWebControl control) : base(control) { }
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string AlternateDateHeader {
			get { return GetCssClass(AlternateDateHeaderKey); }
			set { SetCssClass(AlternateDateHeaderKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string Appointment {
			get { return GetCssClass(AppointmentKey); }
			set { SetCssClass(AppointmentKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string DateHeader {
			get { return GetCssClass(DateHeaderKey); }
			set { SetCssClass(DateHeaderKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string DayHeader {
			get { return GetCssClass(DayHeaderKey); }
			set { SetCssClass(DayHeaderKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string GroupSeparatorHorizontal {
			get { return GetCssClass(GroupSeparatorHorizontalKey); }
			set { SetCssClass(GroupSeparatorHorizontalKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string GroupSeparatorVertical {
			get { return GetCssClass(GroupSeparatorVerticalKey); }
			set { SetCssClass(GroupSeparatorVerticalKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string HorizontalResourceHeader {
			get { return GetCssClass(HorizontalResourceHeaderKey); }
			set { SetCssClass(HorizontalResourceHeaderKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string VerticalResourceHeader {
			get { return GetCssClass(VerticalResourceHeaderKey); }
			set { SetCssClass(VerticalResourceHeaderKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string RightTopCorner {
			get { return GetCssClass(RightTopCornerKey); }
			set { SetCssClass(RightTopCornerKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string LeftTopCorner {
			get { return GetCssClass(LeftTopCornerKey); }
			set { SetCssClass(LeftTopCornerKey, value); }
		}
		[Localizable(false), AutoFormatEnable, Description(""), DefaultValue(""), NotifyParentProperty(true)]
		public string MoreButton {
			get { return GetCssClass(MoreButtonKey); }
			set { SetCssClass(MoreButtonKey, value); }
		}
		/// <summary>
		/// Adds this class's eleven keys after the base entries, in this order; a new property's
		/// key has to be added both as a constant and to this list.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string> {
				AlternateDateHeaderKey,
				AppointmentKey,
				DateHeaderKey,
				DayHeaderKey,
				GroupSeparatorHorizontalKey,
				GroupSeparatorVerticalKey,
				HorizontalResourceHeaderKey,
				VerticalResourceHeaderKey,
				RightTopCornerKey,
				LeftTopCornerKey,
				MoreButtonKey
			});
		}
		/// <summary>
		/// Render-time getters read through GetCssClassForRender rather than the plain stored value
		/// returned by the properties.
		/// </summary>
		protected internal string GetAlternateDateHeaderCssClassForRender() { return GetCssClassForRender(AlternateDateHeaderKey); }
		protected internal string GetAppointmentCssClassForRender() { return GetCssClassForRender(AppointmentKey); }
		protected internal string GetDateHeaderCssClassForRender() { return GetCssClassForRender(DateHeaderKey); }
		protected internal string GetDayHeaderCssClassForRender() { return GetCssClassForRender(DayHeaderKey); }
		protected internal string GetGroupSeparatorHorizontalCssClassForRender() { return GetCssClassForRender(GroupSeparatorHorizontalKey); }
		protected internal string GetGroupSeparatorVerticalCssClassForRender() { return GetCssClassForRender(GroupSeparatorVerticalKey); }
		protected internal string GetHorizontalResourceHeaderCssClassForRender() { return GetCssClassForRender(HorizontalResourceHeaderKey); }
		protected internal string GetVerticalResourceHeaderCssClassForRender() { return GetCssClassForRender(VerticalResourceHeaderKey); }
		protected internal string GetRightTopCornerCssClassForRender() { return GetCssClassForRender(RightTopCornerKey); }
		protected internal string GetLeftTopCornerCssClassForRender() { return GetCssClassForRender(LeftTopCornerKey); }
		protected internal string GetMoreButtonCssClassForRender() { return GetCssClassForRender(MoreButtonKey); }
	}
	#endregion
}
