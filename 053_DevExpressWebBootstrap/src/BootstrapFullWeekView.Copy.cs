/*
 * Adapts the scheduler's full-week view to the Bootstrap scheduler. It builds a set of view-level
 * CSS classes on first use, and CreateStyles hands that same instance to the styles object, so
 * class settings reach rendering. CreateTemplates and CreateFactoryHelper supply the Bootstrap
 * templates and factory helper, and Templates reads the created templates back through a cast.
 * Three caption properties alias the base DisplayName, ShortDisplayName and MenuCaption. The
 * re-declarations of those base members here only hide them from designers and code completion,
 * and they keep using the same stored values.
 */
using DevExpress.Web.ASPxScheduler;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapFullWeekView : FullWeekView, Internal.IBootstrapSchedulerView {
		public BootstrapFullWeekView(BootstrapScheduler scheduler)
			: base(scheduler) {
			}
		#region CssClasses
		/// <summary>
		/// Backing field for CssClasses; it stays null until the getter first runs.
		/// </summary>
		BootstrapFullWeekViewCssClasses cssClasses;
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Full Week View.")]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapFullWeekViewCssClasses CssClasses {
			get {
				// The first read creates the object with this view as its owner. Later reads
				// return that same instance, which CreateStyles and the interface member also hand
				// out.
				if(cssClasses == null)
					cssClasses = new BootstrapFullWeekViewCssClasses(this);
				return cssClasses;
			}
		}
		#endregion
		#region Templates
		[Browsable(false)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapSchedulerFullWeekViewTemplates Templates { get { return (BootstrapSchedulerFullWeekViewTemplates)InnerTemplates; } }
		#endregion
		#region ViewSelectorCaption
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[Description("")]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public string ViewSelectorCaption {
			// Shares storage with ShortDisplayName: writing "Week" here makes ShortDisplayName
			// read "Week" as well.
			get { return ShortDisplayName; }
			set { ShortDisplayName = value; }
		}
		#endregion
		#region GoToDateDialogCaption
		[Description("")]
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public string GoToDateDialogCaption {
			// Reads and writes DisplayName, so both names always show one value.
			get { return DisplayName; }
			set { DisplayName = value; }
		}
		#endregion
		#region ContextMenuCaption
		[Description("")]
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public string ContextMenuCaption {
			// Alias for MenuCaption; changing either one changes the other.
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}
		#endregion
		protected internal override SchedulerTemplates CreateTemplates() {
			return new BootstrapSchedulerFullWeekViewTemplates();
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new FullWeekViewStyles Styles { get { return base.Styles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new FullWeekViewStyles FullWeekViewStyles { get { return base.FullWeekViewStyles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new string ShortDisplayName {
			get { return base.ShortDisplayName; }
			set { base.ShortDisplayName = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
		protected internal override DevExpress.Web.ASPxScheduler.Internal.ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerFullWeekViewFactoryHelper();
		}
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			// Passes the cached CssClasses, so classes set on the view reach the style getters
			// that the styles object serves.
			return new BootstrapFullWeekViewStyles(Control, CssClasses);
		}
		public override string ToString() {
			// Returns an empty string for every instance, whatever its captions are.
			return string.Empty;
		}
		/// <summary>
		/// Explicit interface member that returns the same cached instance as the public
		/// CssClasses, typed as the shared base class.
		/// </summary>
		BootstrapSchedulerCssClassesBase Internal.IBootstrapSchedulerView.CssClasses { get { return CssClasses; } }
	}
}
