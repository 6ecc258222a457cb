/*
 * Adapts the scheduler's timeline view to the Bootstrap scheduler. It keeps a lazily created
 * view-level CSS class object and passes that same object to BootstrapTimelineViewStyles in
 * CreateStyles. ScrollAreaHeight exposes the scroll area height as a whole number of pixels,
 * translating to and from the Unit stored in Styles. Three caption properties alias the base
 * display names and menu caption; those base members are re-declared only to hide them.
 * CreateFactoryHelper supplies the Bootstrap timeline factory helper.
 */
using System;
using DevExpress.Web.ASPxScheduler;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTimelineView : TimelineView, Internal.IBootstrapSchedulerView {
		public BootstrapTimelineView(BootstrapScheduler scheduler)
			: base(scheduler) {
			}
		#region CssClasses
		/// <summary>
		/// Stays null until CssClasses is first read.
		/// </summary>
		BootstrapTimelineViewCssClasses cssClasses;
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Timeline View.")]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapTimelineViewCssClasses CssClasses {
			get {
				// The first read builds the object for this view; later reads reuse it, so the
				// styles object and the interface member see the same classes.
				if(cssClasses == null)
					cssClasses = new BootstrapTimelineViewCssClasses(this);
				return cssClasses;
			}
		}
		#endregion
		#region ScrollAreaHeight
		[Description("")]
		[AutoFormatEnable]
		[DefaultValue(0)]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public int ScrollAreaHeight {
			get {
				// Reads the Unit kept in Styles; other unit types are not converted to pixels.
				Unit scrollAreaHeight = Styles.ScrollAreaHeight;
				// Only a non-empty pixel unit yields a number. For example, 250px returns 250,
				// while 50% or an unset unit returns 0, matching DefaultValue(0).
				if(scrollAreaHeight.Type == UnitType.Pixel && !scrollAreaHeight.IsEmpty)
					return (int)scrollAreaHeight.Value;
				return 0;
			}
			set {
				// Always stores a pixel unit, so a value written here reads back unchanged;
				// writing 0 reads back as 0.
				Styles.ScrollAreaHeight = Unit.Pixel(value);
			}
		}
		#endregion
		#region ViewSelectorCaption
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[Description("")]
		[NotifyParentProperty(true)]
		[Localizable(true)]
		public string ViewSelectorCaption {
			// Forwards to ShortDisplayName; either name sets the same text.
			get { return ShortDisplayName; }
			set { ShortDisplayName = value; }
		}
		#endregion
		#region GoToDateDialogCaption
		[Description("")]
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[NotifyParentProperty(true)]
		[Localizable(true)]
		public string GoToDateDialogCaption {
			// Forwards to DisplayName; either name sets the same text.
			get { return DisplayName; }
			set { DisplayName = value; }
		}
		#endregion
		#region ContextMenuCaption
		[Description("")]
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[NotifyParentProperty(true)]
		[Localizable(true)]
		public string ContextMenuCaption {
			// Forwards to MenuCaption; either name sets the same text.
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}
		#endregion
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TimelineViewStyles Styles { get { return base.Styles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TimelineViewStyles TimelineViewStyles { get { return base.TimelineViewStyles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string MoreButtonHTML {
			get { return base.MoreButtonHTML; }
			set { base.MoreButtonHTML = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ShortDisplayName {
			get { return base.ShortDisplayName; }
			set { base.ShortDisplayName = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
		protected internal override DevExpress.Web.ASPxScheduler.Internal.ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerTimelineViewFactoryHelper();
		}
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			// Supplies the cached CssClasses, so view-level classes reach the timeline style
			// getters.
			return new BootstrapTimelineViewStyles(Control, CssClasses);
		}
		public override string ToString() {
			// Returns an empty string for every instance.
			return string.Empty;
		}
		/// <summary>
		/// Explicit interface member that returns the cached CssClasses typed as the shared base
		/// class.
		/// </summary>
		BootstrapSchedulerCssClassesBase Internal.IBootstrapSchedulerView.CssClasses { get { return CssClasses; } }
	}
}
