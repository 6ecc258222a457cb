/*
 * Holds the option groups for the web scheduler: view appearance, loading panel text, cell
 * auto-height, resource headers, deferred scrolling and the time indicator. Each settable property
 * returns early when the value is unchanged; otherwise it stores the value and calls OnChanged
 * with the property name, old value and new value. Assign copies another instance's values inside
 * BeginUpdate and EndUpdate. ResetCore sets each property back to the value named in its
 * DefaultValue attribute. The view options own one resource header options object and pass reset
 * and assign calls on to it.
 */
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Controls;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Localization;
using System.ComponentModel.Design.Serialization;
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.Utils.Design;
namespace DevExpress.Web.ASPxScheduler {
	using DevExpress.Utils.Text.Internal;
	using DevExpress.XtraScheduler.Localization;
	#region ASPxSchedulerOptionsView
	public class ASPxSchedulerOptionsView : SchedulerOptionsViewBase {
		AppointmentSelectionAppearanceMode appointmentSelectionAppearanceMode;
		ResourceColorFillArea resourceColorFillArea;
		/// <summary>
		/// Created once with the object and never replaced, since ResourceHeaders has only a
		/// getter; callers, ResetCore and Assign all change this same instance in place.
		/// </summary>
		ASPxSchedulerResourceHeaderOptions resourceHeadersOptions = new ASPxSchedulerResourceHeaderOptions();
		ScrollBarMode verticalScrollBarMode;
		[Category("Appearance"), Description("Gets or sets a value that specifies how appointment selection is visually indicated."),
		 DefaultValue(AppointmentSelectionAppearanceMode.Auto), NotifyParentProperty(true), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), AutoFormatDisable]
		public AppointmentSelectionAppearanceMode AppointmentSelectionAppearanceMode {
			get { return appointmentSelectionAppearanceMode; }
			set {
				// Equal values return before OnChanged, so setting Auto when it is already Auto
				// raises no change notification.
				if (AppointmentSelectionAppearanceMode == value)
					return;
				AppointmentSelectionAppearanceMode oldValue = appointmentSelectionAppearanceMode;
				appointmentSelectionAppearanceMode = value;
				// The event arguments carry the property name as a string, so renaming the
				// property means updating this literal as well.
				OnChanged(new BaseOptionChangedEventArgs("AppointmentSelectionAppearanceMode", oldValue, value));
			}
		}
		[AutoFormatDisable, Description("Gets or sets a value that specifies what parts of a grouped view are filled with resource colors."),
		Category("Appearance"),
		DefaultValue(ResourceColorFillArea.TimeCells),
		NotifyParentProperty(true),
		 XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		public ResourceColorFillArea ResourceColorFillArea {
			get { return resourceColorFillArea; }
			set {
				if (ResourceColorFillArea == value)
					return;
				ResourceColorFillArea oldValue = resourceColorFillArea;
				resourceColorFillArea = value;
				OnChanged(new BaseOptionChangedEventArgs("ResourceColorFillArea", oldValue, value));
			}
		}
		[Description("Provides access to appearance options for the Scheduler's Resource Headers."),
		   Category("Appearance"),
		   DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		   NotifyParentProperty(true),
		   XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue),
		   AutoFormatEnable,
		   PersistenceMode(PersistenceMode.InnerProperty)]
		public ASPxSchedulerResourceHeaderOptions ResourceHeaders { get { return resourceHeadersOptions; } }
		#region VerticalScrollBarMode
		[
		Description("Gets or sets a value specifying the vertical scrollbar's display mode."),
		 NotifyParentProperty(true), DefaultValue(ScrollBarMode.Auto)]
		public ScrollBarMode VerticalScrollBarMode {
			get { return verticalScrollBarMode; }
			set {
				if (VerticalScrollBarMode == value)
					return;
				ScrollBarMode oldValue = verticalScrollBarMode;
				verticalScrollBarMode = value;
				OnChanged(new BaseOptionChangedEventArgs("VerticalScrollBarMode", oldValue, value));
			}
		}
		#endregion
		/// <summary>
		/// Base defaults are restored first. Each value then goes through its setter, so only
		/// properties that differ from their defaults raise OnChanged.
		/// </summary>
		protected internal override void ResetCore() {
			base.ResetCore();
			AppointmentSelectionAppearanceMode = AppointmentSelectionAppearanceMode.Auto;
			ResourceColorFillArea = ResourceColorFillArea.TimeCells;
			// Reset is called on the owned instance because the read-only ResourceHeaders property
			// cannot be assigned a fresh object.
			resourceHeadersOptions.Reset();
			VerticalScrollBarMode = ScrollBarMode.Auto;
		}
		/// <summary>
		/// base.Assign always runs. The view-specific values are copied only when options is an
		/// ASPxSchedulerOptionsView; for any other type the cast gives null and only the base part
		/// is copied.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxSchedulerOptionsView view = options as ASPxSchedulerOptionsView;
			if (view != null) {
				BeginUpdate();
				try {
					AppointmentSelectionAppearanceMode = view.AppointmentSelectionAppearanceMode;
					ResourceColorFillArea = view.ResourceColorFillArea;
					// Copies the source's header settings into this object's own ResourceHeaders
					// rather than sharing the source instance.
					ResourceHeaders.Assign(view.ResourceHeaders);
					VerticalScrollBarMode = view.VerticalScrollBarMode;
				}
				finally {
					// Sits in finally so every BeginUpdate is matched by EndUpdate, even if a
					// setter or the nested header Assign throws.
					EndUpdate();
				}
			}
		}
	}
	#endregion
	#region ASPxSchedulerOptionsLoadingPanel
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class ASPxSchedulerOptionsLoadingPanel : StateManager {
		public ASPxSchedulerOptionsLoadingPanel()
			: base() {
		}
		[Localizable(true), NotifyParentProperty(true), AutoFormatEnable, Description("Gets or sets the text displayed in the Loading Panel."), DefaultValue("Loading&hellip;")]
		public string Text {
			// Reads the stored Text and passes the localized loading string as the fallback value.
			// The setter passes the same localized string as its default, so getter and setter
			// agree on what counts as unset.
			get { return GetStringProperty("Text", ASPxperienceLocalizer.GetString(ASPxperienceStringId.Loading)); }
			set { SetStringProperty("Text", ASPxperienceLocalizer.GetString(ASPxperienceStringId.Loading), value); }
		}
	}
	#endregion
	#region ASPxSchedulerOptionsCellAutoHeight
	public class ASPxSchedulerOptionsCellAutoHeight : SchedulerNotificationOptions {
		internal const int MinDefaultHeight = 5;
		AutoHeightMode mode;
		int maxHeight;
		int minHeight;
		#region Properties
		[Description("Specifies a mode for automatic calculation of cell height."), NotifyParentProperty(true), DefaultValue(AutoHeightMode.None)]
		[AutoFormatEnable, XtraSerializableProperty]
		public AutoHeightMode Mode {
			get { return mode; }
			set {
				if (Mode == value)
					return;
				AutoHeightMode oldValue = mode;
				mode = value;
				OnChanged(new BaseOptionChangedEventArgs("Mode", oldValue, value));
			}
		}
		[Description("Gets or sets the maximum height of time cells when using the LimitHeight mode."), NotifyParentProperty(true), DefaultValue(0)]
		[AutoFormatEnable, XtraSerializableProperty]
		public int MaxHeight {
			get { return maxHeight; }
			set {
				// There is no clamping and no check against MinHeight, so any int, negative
				// included, is stored and reported.
				if (MaxHeight == value)
					return;
				int oldValue = maxHeight;
				maxHeight = value;
				OnChanged(new BaseOptionChangedEventArgs("MaxHeight", oldValue, value));
			}
		}
		[Description("Gets or sets the minimum height of time cells when using the LimitHeight mode."), NotifyParentProperty(true), DefaultValue(0)]
		[AutoFormatEnable, XtraSerializableProperty]
		public int MinHeight {
			get { return minHeight; }
			set {
				// As with MaxHeight, a MinHeight larger than MaxHeight is accepted unchanged.
				if (MinHeight == value)
					return;
				int oldValue = minHeight;
				minHeight = value;
				OnChanged(new BaseOptionChangedEventArgs("MinHeight", oldValue, value));
			}
		}
		#endregion
		/// <summary>
		/// Copies Mode, MaxHeight and MinHeight only from another
		/// ASPxSchedulerOptionsCellAutoHeight. The updates are bracketed by BeginUpdate and
		/// EndUpdate in the same way as the view options.
		/// </summary>
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxSchedulerOptionsCellAutoHeight cellAutoHeight = options as ASPxSchedulerOptionsCellAutoHeight;
			if (cellAutoHeight != null) {
				BeginUpdate();
				try {
					Mode = cellAutoHeight.Mode;
					MaxHeight = cellAutoHeight.MaxHeight;
					MinHeight = cellAutoHeight.MinHeight;
				}
				finally {
					EndUpdate();
				}
			}
		}
		/// <summary>
		/// Restores None, 0 and 0, matching the DefaultValue attributes above.
		/// </summary>
		protected internal override void ResetCore() {
			Mode = AutoHeightMode.None;
			MinHeight = 0;
			MaxHeight = 0;
		}
	}
	#endregion
	#region ASPxSchedulerResourceHeaderOptions
	public class ASPxSchedulerResourceHeaderOptions : SchedulerResourceHeaderOptionsBase {
		bool showCaption = true;
		/// <summary>
		/// The field starts as true, so a new instance already matches DefaultValue(true) without
		/// needing a reset.
		/// </summary>
		[NotifyParentProperty(true), DefaultValue(true), XtraSerializableProperty, Description("Specifies whether or not to display Resource Header captions.")]
		public bool ShowCaption {
			get { return showCaption; }
			set {
				if (ShowCaption == value)
					return;
				bool oldValue = showCaption;
				showCaption = value;
				// Passes the field after assignment as the new value, which equals value at this
				// point.
				OnChanged(new BaseOptionChangedEventArgs("ShowCaption", oldValue, showCaption));
			}
		}
		/// <summary>
		/// Height stays usable from code and delegates to the base, but is hidden from designers
		/// and IntelliSense. Assign below still copies it.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override int Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override HeaderImageSizeMode ImageSizeMode { get { return base.ImageSizeMode; } set { base.ImageSizeMode = value; } }
		#region Resetting
		/// <summary>
		/// Calls base.ResetCore before restoring ShowCaption, so inherited header settings are
		/// reset too.
		/// </summary>
		protected internal override void ResetCore() {
			base.ResetCore();
			ShowCaption = true;
		}
		#endregion
		public override void Assign(BaseOptions options) {
			base.Assign(options);
			ASPxSchedulerResourceHeaderOptions headerOptions = options as ASPxSchedulerResourceHeaderOptions;
			if (headerOptions != null) {
				// Copies ShowCaption, RotateCaption, ImageAlign, ImageSizeMode and Height from the
				// source inside a single update block.
				BeginUpdate();
				try {
					ShowCaption = headerOptions.ShowCaption;
					RotateCaption = headerOptions.RotateCaption;
					ImageAlign = headerOptions.ImageAlign;
					ImageSizeMode = headerOptions.ImageSizeMode;
					Height = headerOptions.Height;
				}
				finally {
					EndUpdate();
				}
			}
		}
	}
	#endregion
	#region ASPxSchedulerDeferredScrollingOption
	/// <summary>
	/// Satisfies ISchedulerDeferredScrollingOption without storing any state.
	/// </summary>
	public class ASPxSchedulerDeferredScrollingOption : SchedulerNotificationOptions, ISchedulerDeferredScrollingOption {
		public ASPxSchedulerDeferredScrollingOption()
			: base() {
		}
		/// <summary>
		/// Always reports false, and the setter discards its value, so deferred scrolling cannot be
		/// turned on through this object.
		/// </summary>
		public bool Allow {
			get { return false; }
			set { }
		}
		/// <summary>
		/// The explicit interface event ignores added and removed handlers, so subscribers through
		/// the interface never receive change notifications.
		/// </summary>
		event BaseOptionChangedEventHandler ISchedulerDeferredScrollingOption.Changed {
			add { }
			remove { }
		}
		#region Resetting
		/// <summary>
		/// Left empty because the class holds no state to restore.
		/// </summary>
		protected internal override void ResetCore() {
		}
		#endregion
	}
	#endregion
	#region TimeIndicatorDisplayOptions
	/// <summary>
	/// Adds nothing to TimeIndicatorDisplayOptionsBase; all of its behavior comes from the base
	/// class.
	/// </summary>
	public class TimeIndicatorDisplayOptions : TimeIndicatorDisplayOptionsBase {
	}
	#endregion 
}
