/*
 * Adapts the scheduler's month view to the Bootstrap scheduler. A view-level
 * BootstrapMonthViewCssClasses object is created on first access and cached. CreateStyles passes
 * that object into BootstrapMonthViewStyles, which turns it into per-element style objects.
 * CreateTemplates and CreateFactoryHelper supply the Bootstrap templates and factory helper.
 * ViewSelectorCaption, GoToDateDialogCaption and ContextMenuCaption forward to the base caption
 * members. Those base members, together with the styles and MoreButtonHTML, are re-declared with
 * new and hidden from designers and code completion, but they still read and write the base
 * values.
 */
using DevExpress.Web.ASPxScheduler;
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapMonthView : MonthView, Internal.IBootstrapSchedulerView {
		public BootstrapMonthView(BootstrapScheduler scheduler)
			: base(scheduler) {
		}

		#region CssClasses
		/// <summary>
		/// Null until CssClasses is first read; never reset afterwards.
		/// </summary>
		BootstrapMonthViewCssClasses cssClasses;
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Month View.")]
		[NotifyParentProperty(true)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapMonthViewCssClasses CssClasses {
			get {
				// Lazy creation with this view as owner; every later read, including the interface
				// member below, gets the same object.
				if(cssClasses == null)
					cssClasses = new BootstrapMonthViewCssClasses(this);
				return cssClasses;
			}
		}
		#endregion
		#region Templates
		[Browsable(false)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public BootstrapSchedulerMonthViewTemplates Templates { get { return (BootstrapSchedulerMonthViewTemplates)InnerTemplates; } }
		#endregion
		#region ViewSelectorCaption
		[AutoFormatDisable]
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue)]
		[Description("")]
		[NotifyParentProperty(true)]
		[Localizable(true)]
		public string ViewSelectorCaption {
			// Forwards to ShortDisplayName, so either name can set the text and both then read it
			// back.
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
			// Forwards to DisplayName; the two names share one value.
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
			// Forwards to MenuCaption; the two names share one value.
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}
		#endregion
		protected internal override SchedulerTemplates CreateTemplates() {
			return new BootstrapSchedulerMonthViewTemplates();
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MonthViewStyles Styles { get { return base.Styles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new MonthViewStyles MonthViewStyles { get { return base.MonthViewStyles; } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string MoreButtonHTML {
			get { return base.MoreButtonHTML; }
			set { base.MoreButtonHTML = value;  }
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
			return new BootstrapSchedulerMonthViewFactoryHelper();
		}
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			// Hands over the cached CssClasses rather than a new object, so view-level classes set
			// earlier feed the month styles.
			return new BootstrapMonthViewStyles(Control, CssClasses);
		}
		public override string ToString() {
			// Yields an empty string for every instance.
			return string.Empty;
		}
		/// <summary>
		/// Explicit interface member that exposes the cached CssClasses as the common base type.
		/// </summary>
		BootstrapSchedulerCssClassesBase IBootstrapSchedulerView.CssClasses { get { return CssClasses; } }
	}
}
