/*
 * Defines a week view for the Bootstrap scheduler that plugs Bootstrap-specific parts into the
 * inherited WeekView through its factory overrides: CreateTemplates, CreateFactoryHelper and
 * CreateStyles. The styles object is built from the owning BootstrapScheduler and the view's
 * lazily created CssClasses, so the class names held there feed the default styles. Three caption
 * properties with Bootstrap-oriented names forward to ShortDisplayName, DisplayName and
 * MenuCaption. Several inherited style, caption and HTML members are redeclared with forwarding
 * accessors and attributes that hide them from designers and IntelliSense. The same CssClasses
 * object is also exposed through IBootstrapSchedulerView.
 */
using System;
using System.ComponentModel;
using System.Web;
using System.Web.UI;

using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Utils.Serializing;

using Keys = DevExpress.Web.Internal.InternalHotKeys;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.ASPxScheduler.Internal.Rendering.UI;
using DevExpress.Web.ASPxScheduler.Internal.BarManager;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapWeekView : WeekView, IBootstrapSchedulerView {
		/// <summary>
		/// Backing field for CssClasses; stays null until the getter first runs.
		/// </summary>
		BootstrapWeekViewCssClasses cssClasses;
		public BootstrapWeekView(BootstrapScheduler scheduler) : base(scheduler) {	}

		[NotifyParentProperty(true), Category("Appearance"), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Week View.")]
		public virtual BootstrapWeekViewCssClasses CssClasses
		{
			get
			{
				// The first read creates the instance with this view as its owner, and later reads
				// return that same object, so the styles built in CreateStyles and the interface
				// member share it.
				if (cssClasses == null)
				{
					cssClasses = new BootstrapWeekViewCssClasses(this);
				}
				return cssClasses;
			}
		}

		/// <summary>
		/// Alias for ShortDisplayName under a Bootstrap-oriented name; reading or writing either
		/// property touches the same base value.
		/// </summary>
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable, LocalizableAttribute(true), Description("")]
		public string ViewSelectorCaption {
			get { return base.ShortDisplayName; }
			set { base.ShortDisplayName = value; }
		}

		/// <summary>
		/// Alias for DisplayName; it shares storage with the hidden DisplayName property.
		/// </summary>
		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable, LocalizableAttribute(true), Description("")]
		public string GoToDateDialogCaption {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}

		[XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable, LocalizableAttribute(true), Description("")]
		public string ContextMenuCaption {
			get { return base.MenuCaption; }
			// Assigns through this class's MenuCaption, which forwards to base.MenuCaption, so the
			// effect matches the getter's direct base read.
			set { MenuCaption = value; }
		}

		[ PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), Browsable(false)]
		public BootstrapSchedulerWeekViewTemplates Templates {
			// A direct cast: it throws InvalidCastException if InnerTemplates is some other type,
			// so it must stay in step with CreateTemplates.
			get { return (BootstrapSchedulerWeekViewTemplates)InnerTemplates; }
		}
		/// <summary>
		/// Supplies the Bootstrap templates type that the Templates property casts to.
		/// </summary>
		protected internal override SchedulerTemplates CreateTemplates() {
			return new BootstrapSchedulerWeekViewTemplates();
		}
		/// <summary>
		/// Narrows base.Control with a direct cast, which throws if the owner is some other
		/// scheduler type; CreateStyles depends on it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden ), Browsable(false)]
		public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }

		/// <summary>
		/// This and the members below re-expose inherited members unchanged; the attributes keep
		/// them out of the property grid, designer serialization and IntelliSense.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new WeekViewStyles Styles { get { return base.Styles; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new WeekViewStyles WeekViewStyles { get { return base.WeekViewStyles; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string MoreButtonHTML { get { return base.MoreButtonHTML; } set { base.MoreButtonHTML = value; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ShortDisplayName { get { return base.ShortDisplayName; } set { base.ShortDisplayName = value; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName { get { return base.DisplayName; } set { base.DisplayName = value; } }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string MenuCaption { get { return base.MenuCaption; } set { base.MenuCaption = value; } }
		/// <summary>
		/// Returns the Bootstrap week view helper, which adds no members of its own to
		/// WeekViewFactoryHelper.
		/// </summary>
		protected internal override ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerWeekViewFactoryHelper();
		}
		/// <summary>
		/// Reading CssClasses here creates it if needed, so the styles object always gets a
		/// non-null class collection tied to this view.
		/// </summary>
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			return new BootstrapWeekViewStyles(Control, CssClasses);
		}



		/// <summary>
		/// Any string conversion of the view yields an empty string, whatever its captions are.
		/// </summary>
		public override string ToString() {
			return String.Empty;
		}
		#region IBootstrapSchedulerView Members
		/// <summary>
		/// Explicit implementation returning the same instance as the public CssClasses, typed as
		/// the shared base class.
		/// </summary>
		BootstrapSchedulerCssClassesBase IBootstrapSchedulerView.CssClasses {
			get { return CssClasses; }
		}
		#endregion
	}
}
