/*
 * Builds the Full Week View for the Bootstrap scheduler on top of FullWeekView, in the same way as
 * the Bootstrap Day View. It reuses the day view's appointment display options, appointments block
 * builder and renderer. It only supplies its own CSS class collection, styles and factory helper.
 * The CssClasses instance is created lazily and handed to BootstrapFullWeekViewStyles in
 * CreateStyles, so the view and its styles share one collection.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.XtraScheduler;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using System.Web.UI.WebControls;
#pragma warning disable 1591
namespace DevExpress.Web.Bootstrap {
	#region BootstrapFullWeekView
	public class BootstrapFullWeekView : FullWeekView, IBootstrapSchedulerView {
		BootstrapFullWeekViewCssClasses cssClasses;
		public BootstrapFullWeekView(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		#region Properties
#pragma warning disable DX0013
		[ DescriptionAttribute("Provides access to CSS classes applied to visual elements of the Scheduler control's Full Week View."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,		PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Category("Appearance")]
#pragma warning restore DX0013
		public virtual BootstrapFullWeekViewCssClasses CssClasses {
			get {
				// Lazy creation ensures that every read, and the later CreateStyles call, see the
				// same instance.
				if (cssClasses == null)
					cssClasses = new BootstrapFullWeekViewCssClasses(this);
				return cssClasses;
			}
		}
		[DefaultValue(0), LocalizableAttribute(false), NotifyParentProperty(true), AutoFormatEnable, Description("")]
		public int ScrollAreaHeight {
			get {
				// The styles are read through a DayViewStyles cast and follow the same pixel-only
				// rule as the day view: an empty or non-pixel unit gives 0.
				Unit height = ((DayViewStyles)Styles).ScrollAreaHeight;
				return height.Type == UnitType.Pixel && !height.IsEmpty ? (int)height.Value : 0;
			}
			set { ((DayViewStyles)Styles).ScrollAreaHeight = Unit.Pixel(value); }
		}
#pragma warning disable DX0013
		[ DescriptionAttribute(""), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DevExpress.Utils.Serializing.XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Category("Appearance")]
#pragma warning restore DX0013
		public BootstrapSchedulerDayViewAppointmentDisplayOptions AppointmentDisplayOptions {
			// This cast relies on CreateAppointmentDisplayOptionsCore returning the day view
			// options type.
			get { return (BootstrapSchedulerDayViewAppointmentDisplayOptions)base.AppointmentDisplayOptions; }
		}
		[ DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable, Localizable(true)]
		public string ViewSelectorCaption {
			// These caption properties forward to the hidden ShortDisplayName, DisplayName and
			// MenuCaption members below.
			get { return ShortDisplayName; }
			set { ShortDisplayName = value; }
		}
		[ DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), AutoFormatDisable, Localizable(true), NotifyParentProperty(true)]
		public string GoToDateDialogCaption {
			get { return DisplayName; }
			set { DisplayName = value; }
		}
		[ DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), AutoFormatDisable, Localizable(true), NotifyParentProperty(true)]
		public string ContextMenuCaption {
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}
		#endregion
		#region Hidden properties
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapScheduler Control {
			// The cast holds because the constructor only accepts a BootstrapScheduler.
			get { return (BootstrapScheduler)base.Control; }
		}
		/// <summary>
		/// These new members only hide the inherited ones from designers and serialization; they
		/// still delegate to base.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new FullWeekViewStyles Styles {
			get { return base.Styles; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new FullWeekViewStyles FullWeekViewStyles {
			get { return base.FullWeekViewStyles; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ShortDisplayName {
			get { return base.ShortDisplayName; }
			set { base.ShortDisplayName = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
		#endregion
		#region Initializations
		protected internal override ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerFullWeekViewFactoryHelper();
		}
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			// Reading CssClasses here forces lazy creation, so the styles receive a non-null
			// collection.
			return new BootstrapFullWeekViewStyles(Control, CssClasses);
		}
		protected internal override AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() {
			// Reuses the day view options, so shadows are off and column padding is zero in this
			// view too.
			return new BootstrapSchedulerDayViewAppointmentDisplayOptions();
		}
		#endregion
		public override string ToString() {
			return string.Empty;
		}
		/// <summary>
		/// Explicit interface member that exposes the typed collection as the shared base type.
		/// </summary>
		BootstrapSchedulerCssClassesBase IBootstrapSchedulerView.CssClasses {
			get { return CssClasses; }
		}
	}
	#endregion
}
namespace DevExpress.Web.Bootstrap.Internal {
	#region BootstrapSchedulerFullWeekViewFactoryHelper
	public class BootstrapSchedulerFullWeekViewFactoryHelper : FullWeekViewFactoryHelper {
		public override AppointmentsBlock CreateAppointmentsBlock(DevExpress.Web.ASPxScheduler.ASPxScheduler control) {
			// Reuses the day-view appointments block builder, which throws InvalidCastException
			// for a control that is not a BootstrapScheduler.
			return new BootstrapSchedulerDayViewAppointmentsBlockBuilder((BootstrapScheduler)control);
		}
		public override WebViewRenderer CreateWebViewRenderer(ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo) {
			// The renderer constructor takes a DayView, so the full week view is rendered by the
			// same Bootstrap day-view renderer. Any other view type fails this cast.
			return new BootstrapSchedulerDayViewWebRenderer((BootstrapFullWeekView)viewInfo.View, viewInfo);
		}
	}
	#endregion
}
