/*
 * Implements the scheduler's agenda view and the objects that lay it out and describe it to the
 * client. AgendaView holds the view's settings and creates its inner view, styles, templates,
 * layout context and factory helper. AgendaViewFactoryHelper resolves the effective group type to
 * a strategy, and each strategy is an AgendaViewStrategy that builds a WebAgendaViewInfo;
 * CreateWebViewInfo calls Create on it before handing it out. WebAgendaViewInfo builds one
 * single-cell row per interval, always with the empty resource, and emits positional JSON
 * settings, resources and custom header texts. The header text providers it picks from
 * ActualDayHeaderOrientation fetch strings from a service in the control's service manager and
 * wrap any non-empty result under an orientation key.
 */
using System;
using System.Collections.Generic;
using System.Drawing.Design;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
namespace DevExpress.Web.ASPxScheduler {
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Native;
    using DevExpress.Web.ASPxScheduler.Internal;
    using Serializing = DevExpress.Utils.Serializing;
    using System.Security.Permissions;
    using System.Web;
    using DevExpress.XtraScheduler.Commands.Internal;
    using DevExpress.Web.ASPxScheduler.Rendering;

	#region AgendaView
	/// <summary>
	/// Header orientation and fixed headers live in this class's fields, but DayCount lives in the
	/// inner view. Initialize and Reset both restore the two local fields after the base call.
	/// </summary>
	public class AgendaView : SchedulerViewBase {
		/// <summary>
		/// DayCount reports this value whenever no inner view exists, and it matches the
		/// DefaultValue(1) on that property.
		/// </summary>
		internal const int DefaultDayCount = 1;
		const AgendaDayHeaderOrientation DefaultHeaderOrientation = AgendaDayHeaderOrientation.Auto;
		const bool DefaultAllowFixedDayHeaders = true;
		/// <summary>
		/// Holds the enum's zero value until Initialize or Reset calls ResetHeaderOrientation,
		/// which sets it to Auto.
		/// </summary>
		AgendaDayHeaderOrientation headerOrientation;
		/// <summary>
		/// Stays false until ResetAllowFixedDayHeaders sets it to DefaultAllowFixedDayHeaders
		/// (true).
		/// </summary>
		bool allowFixedDayHeaders;
		public AgendaView(ASPxScheduler control)
			: base(control) {
		}
		protected override int DefaultViewSelectorItemAdaptivePriority { get { return 1; } }
		/// <summary>
		/// The cast expects the object built by CreateInnerView to be an InnerAgendaView; any other
		/// type throws InvalidCastException here.
		/// </summary>
		protected internal InnerAgendaView InnerView { get { return (InnerAgendaView)base.InnerView; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SchedulerViewType Type { get { return SchedulerViewType.Agenda; } }
		[DefaultValue(1)]
		[Description("Gets or sets the number of days that can be displayed simultaneously within the Agenda View."), NotifyParentProperty(true), AutoFormatEnable(), Serializing.XtraSerializableProperty]
		public int DayCount {
			// With no inner view, reads return DefaultDayCount and writes are dropped without
			// error. Any range check on the value is left to the inner view.
			get { return InnerView != null ? InnerView.DayCount : DefaultDayCount; }
			set {
				if (InnerView != null) InnerView.DayCount = value;
			}
		}
		[Description("Provides access to the options specifying how appointments are displayed in the Agenda View."), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Serializing.XtraSerializableProperty(Serializing.XtraSerializationVisibility.Content, Serializing.XtraSerializationFlags.Cached)]
		public ASPxAgendaViewAppointmentDisplayOptions AppointmentDisplayOptions { get { return (ASPxAgendaViewAppointmentDisplayOptions)AppointmentDisplayOptionsInternal; } }
		[PersistenceMode(PersistenceMode.InnerProperty), Browsable(false), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public AgendaViewTemplates Templates { get { return (AgendaViewTemplates)InnerTemplates; } }
		/// <summary>
		/// Returns the same object as Styles, under a name hidden from the designer and editor.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), NotifyParentProperty(true), Browsable(false), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual AgendaViewStyles AgendaViewStyles { get { return Styles; } }
		[Description("Provides access to the AgendaViewStyles object, containing style settings that control the appearance of the Agenda View elements."), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AgendaViewStyles Styles { get { return (AgendaViewStyles)InnerStyles; } }
		[DefaultValue(AgendaDayHeaderOrientation.Auto), NotifyParentProperty(true), Description("Gets or sets a value that specifies a day header orientation in Agenda View."), AutoFormatEnable(), Serializing.XtraSerializableProperty]
		public AgendaDayHeaderOrientation DayHeaderOrientation {
			get { return headerOrientation;}
			set {
				// Equal values skip the assignment. No change notification is raised either way,
				// so this check only saves a write.
				if (value == headerOrientation)
					return;
				headerOrientation = value;
			}
		}
		[DefaultValue(DefaultAllowFixedDayHeaders), Description("Gets or sets whether a day header should be fixed when scrolling in Agenda View."), 
		NotifyParentProperty(true), AutoFormatEnable(), Serializing.XtraSerializableProperty]
		public bool AllowFixedDayHeaders {
			get { return allowFixedDayHeaders; }
			set {
				if (value == allowFixedDayHeaders)
					return;
				allowFixedDayHeaders = value;
			}
		}
		/// <summary>
		/// This member and the four below only forward to the base. They change attributes so these
		/// inherited settings are hidden from the property browser and not serialized for this
		/// view.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public override string MoreButtonHTML { get { return base.MoreButtonHTML; } set { base.MoreButtonHTML = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public new TimeSpan NavigationButtonAppointmentSearchInterval { get { return base.NavigationButtonAppointmentSearchInterval; } set { base.NavigationButtonAppointmentSearchInterval = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public new NavigationButtonVisibility NavigationButtonVisibility { get { return base.NavigationButtonVisibility; } set { base.NavigationButtonVisibility = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public new int ResourcesPerPage { get { return base.ResourcesPerPage; } set { base.ResourcesPerPage = value; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowMoreButtons { get { return base.ShowMoreButtons; } set { base.ShowMoreButtons = value; } }
		#region ActualDayHeaderOrientation
		protected internal AgendaDayHeaderOrientation ActualDayHeaderOrientation {
			get {
				// Auto falls back to Vertical only when adaptivity is off. With adaptivity off,
				// Auto gives Vertical; with it on, Auto stays Auto; Horizontal and Vertical pass
				// through unchanged. Header provider choice and the JSON settings read this value,
				// not DayHeaderOrientation.
				return DayHeaderOrientation == AgendaDayHeaderOrientation.Auto && !Control.OptionsAdaptivity.Enabled ?
					AgendaDayHeaderOrientation.Vertical : DayHeaderOrientation;
			}
		}
		#endregion
		protected internal override InnerSchedulerViewBase CreateInnerView() {
			// The inner view gets a fresh AgendaViewProperties; DayCount reads and writes go
			// through this object.
			return new DevExpress.Web.ASPxScheduler.Internal.ASPxSchedulerInnerAgendaView(this, new AgendaViewProperties());
		}
		protected internal override ViewFactoryHelper CreateFactoryHelper() {
			return new AgendaViewFactoryHelper();
		}
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			return new AgendaViewStyles(Control);
		}
		protected internal override SchedulerTemplates CreateTemplates() {
			return new AgendaViewTemplates();
		}
		protected override AspLayoutContextBase CreateLayoutContext() {
			// Adds no behaviour of its own beyond binding the base layout context to this view.
			return new LegacyAgendaViewLayoutContext(this);
		}
		protected internal override AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() {
			return new ASPxAgendaViewAppointmentDisplayOptions();
		}
		public override void Assign(SchedulerViewBase source) {
			// Base settings are copied first. The agenda-only settings follow only when the source
			// is also an AgendaView, so other view types copy just the base part.
			base.Assign(source);
			AgendaView agendaView = source as AgendaView;
			if (agendaView != null) {
				Styles.CopyFrom(agendaView.Styles);
				// Takes effect only if this view already has an inner view; otherwise the DayCount
				// setter drops the value.
				DayCount = agendaView.DayCount;
				DayHeaderOrientation = agendaView.DayHeaderOrientation;
				AppointmentDisplayOptions.Assign(agendaView.AppointmentDisplayOptions);
				AllowFixedDayHeaders = agendaView.AllowFixedDayHeaders;
			}
		}
		protected internal virtual void ResetHeaderOrientation() {
			// Auto is the same value as DefaultHeaderOrientation and the DefaultValue attribute on
			// DayHeaderOrientation.
			DayHeaderOrientation = AgendaDayHeaderOrientation.Auto;
		}
		protected internal virtual void ResetAllowFixedDayHeaders() {
			AllowFixedDayHeaders = DefaultAllowFixedDayHeaders;
		}
		protected internal override void Initialize() {
			// Runs the base initialization before the local fields are reset to their defaults.
			base.Initialize();
			ResetHeaderOrientation();
			ResetAllowFixedDayHeaders();
		}
		protected internal override void Reset() {
			// Same order as Initialize: base reset first, then the two fields this class stores
			// itself.
			base.Reset();
			ResetHeaderOrientation();
			ResetAllowFixedDayHeaders();
		}
	}
	#endregion
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    using System;
    using System.ComponentModel;
    using System.Linq;
    using DevExpress.Utils;
    using DevExpress.Utils.Localization.Internal;
    using DevExpress.Web;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Drawing;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.ASPxScheduler.Rendering;
    using DevExpress.XtraScheduler;
    using DevExpress.XtraScheduler.Localization;
    using DevExpress.XtraScheduler.Native;
    using DevExpress.XtraScheduler.UI;
    using System.Collections;
    using SchedulerViewBase = DevExpress.Web.ASPxScheduler.SchedulerViewBase;

    /// <summary>
    /// Adds nothing to the base context; its constructor only requires the view to be an
    /// AgendaView.
    /// </summary>
    public class LegacyAgendaViewLayoutContext : AspLayoutContextBase {
        public LegacyAgendaViewLayoutContext(AgendaView view)
            : base(view) {
        }
    }

    #region ViewFactoryHelper
    /// <summary>
    /// Builds the view's layout calculators, view info and renderer. It holds one strategy per
    /// group type and picks among them per call.
    /// </summary>
    public abstract class ViewFactoryHelper {
        ViewGroupTypeStrategy groupByNoneStrategy;
        ViewGroupTypeStrategy groupByDateStrategy;
        ViewGroupTypeStrategy groupByResourceStrategy;
        /// <summary>
        /// The abstract Create*Strategy methods are called from this base constructor, so overrides
        /// run before any derived constructor body and must not rely on fields it sets.
        /// </summary>
        protected ViewFactoryHelper() {
            this.groupByNoneStrategy = CreateGroupByNoneStrategy();
            this.groupByDateStrategy = CreateGroupByDateStrategy();
            this.groupByResourceStrategy = CreateGroupByResourceStrategy();
        }
        protected internal ViewGroupTypeStrategy GroupByNoneStrategy { get { return groupByNoneStrategy; } }
        protected internal ViewGroupTypeStrategy GroupByDateStrategy { get { return groupByDateStrategy; } }
        protected internal ViewGroupTypeStrategy GroupByResourceStrategy { get { return groupByResourceStrategy; } }

        /// <summary>
        /// Derived helpers choose the calculator types; the alternate flag is passed through for
        /// them to use or ignore.
        /// </summary>
        public abstract AppointmentBaseLayoutCalculator CreateAppointmentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo,
            AppointmentContentLayoutCalculator contentCalculator, bool alternate);
        public abstract AppointmentContentLayoutCalculator CreateAppointmentContentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo, bool alternate);

        public abstract ViewGroupTypeStrategy CreateGroupByNoneStrategy();
        public abstract ViewGroupTypeStrategy CreateGroupByDateStrategy();
        public abstract ViewGroupTypeStrategy CreateGroupByResourceStrategy();

        /// <summary>
        /// CalcActualGroupType uses this gate; it only delegates to the view.
        /// </summary>
        protected internal virtual bool CanShowResources(SchedulerViewBase view) {
            return view.CanShowResources();
        }
        public virtual IContinuousCellsInfosCalculator CreateVisuallyContinuousCellsInfosCalculator(SchedulerViewBase view, bool alternate) {
            // The strategy is chosen again on each call, so a change in group type or resource
            // visibility shows up on the next call.
            ViewGroupTypeStrategy strategy = SelectStrategy(view);
            return strategy.CreateVisuallyContinuousCellsInfosCalculator(alternate);
        }
        public virtual ISchedulerWebViewInfoBase CreateWebViewInfo(SchedulerViewBase view) {
            ViewGroupTypeStrategy strategy = SelectStrategy(view);
            ISchedulerWebViewInfoBase viewInfo = strategy.CreateWebViewInfo(view);
            // Create runs before returning, so callers always receive a populated view info.
            viewInfo.Create();
            return viewInfo;
        }
        public virtual WebViewRenderer CreateWebViewRenderer(ISchedulerWebViewInfoBase viewInfo) {
            // The generic renderer; AgendaViewFactoryHelper overrides this with an agenda
            // renderer.
            return new WebViewRenderer(viewInfo.View, viewInfo);
        }

        public virtual AppointmentsBlock CreateAppointmentsBlock(ASPxScheduler control) {
            return new AppointmentsBlock(control);
        }
        /// <summary>
        /// Maps the effective group type to the strategy built in the constructor. Any other enum
        /// value throws an internal exception; the return null after it only satisfies the
        /// compiler.
        /// </summary>
        protected internal virtual ViewGroupTypeStrategy SelectStrategy(SchedulerViewBase view) {
           SchedulerGroupType actualType = CalcActualGroupType(view);
            switch (actualType) {
                case SchedulerGroupType.None:
                    return groupByNoneStrategy;
                case SchedulerGroupType.Date:
                    return groupByDateStrategy;
                case SchedulerGroupType.Resource:
                    return groupByResourceStrategy;
                default:
                    Exceptions.ThrowInternalException();
                    return null;
            }
        }
        #region CalcActualGroupType
        /// <summary>
        /// Resource visibility wins over the view's grouping. A view with GroupType Resource that
        /// cannot show resources resolves to None and gets the group-by-none strategy.
        /// </summary>
        protected internal virtual SchedulerGroupType CalcActualGroupType(SchedulerViewBase view) {
            if (!CanShowResources(view))
                return SchedulerGroupType.None;
            return view.GroupType;
        }
        #endregion
    }

    /// <summary>
    /// All three group types get an AgendaViewStrategy, each a separate instance, so the grouping
    /// chosen does not change the agenda result. The alternate flag is ignored by both calculator
    /// factories.
    /// </summary>
    public class AgendaViewFactoryHelper : ViewFactoryHelper {
        public override ViewGroupTypeStrategy CreateGroupByNoneStrategy() {
            return new AgendaViewStrategy();
        }
        public override ViewGroupTypeStrategy CreateGroupByDateStrategy() {
            return new AgendaViewStrategy();
        }
        public override ViewGroupTypeStrategy CreateGroupByResourceStrategy() {
            return new AgendaViewStrategy();
        }
        public override AppointmentBaseLayoutCalculator CreateAppointmentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo,
            AppointmentContentLayoutCalculator contentCalculator, bool alternate) {
            return new AgendaViewAppointmentLayoutCalculator(viewInfo, contentCalculator);
        }
        public override AppointmentContentLayoutCalculator CreateAppointmentContentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo, bool alternate) {
            return new AgendaAppointmentContentLayoutCalculator(viewInfo);
        }

        public override WebViewRenderer CreateWebViewRenderer(ISchedulerWebViewInfoBase viewInfo) {
            // The view info's view must be an AgendaView or this cast throws.
            return new AgendaViewWebRenderer((AgendaView)viewInfo.View, viewInfo);
        }
    }
    #endregion

    #region ViewGroupTypeStrategy (abstract class)
    /// <summary>
    /// One strategy per group type; it supplies the continuous-cells calculator and the view info
    /// for that grouping.
    /// </summary>
    public abstract class ViewGroupTypeStrategy {
        protected ViewGroupTypeStrategy() {
        }

        public abstract IContinuousCellsInfosCalculator CreateVisuallyContinuousCellsInfosCalculator(bool alternate);
        public abstract ISchedulerWebViewInfoBase CreateWebViewInfo(SchedulerViewBase view);
    }
    #endregion

    #region AgendaViewStrategy
    public class AgendaViewStrategy : ViewGroupTypeStrategy {
        /// <summary>
        /// Ignores alternate and returns the same agenda calculator either way.
        /// </summary>
        public override IContinuousCellsInfosCalculator CreateVisuallyContinuousCellsInfosCalculator(bool alternate) {
            return new AgendaViewVisuallyContinuousCellsInfosCalculator();
        }
        public override ISchedulerWebViewInfoBase CreateWebViewInfo(SchedulerViewBase view) {
            // Casts, so only an AgendaView can be passed here.
            return new WebAgendaViewInfo((AgendaView)view);
        }
    }
    #endregion

    #region WebAgendaViewRow
    /// <summary>
    /// One agenda row per interval. It holds a single date cell spanning the whole interval and
    /// declares itself a horizontal container.
    /// </summary>
    public class WebAgendaViewRow : IWebViewInfo, IWebCellContainer {

        #region Fields
        TimeInterval interval;
        Resource resource;
        #endregion

        public WebAgendaViewRow(AgendaView view, TimeInterval interval, Resource resource) {
            this.interval = interval;
            this.resource = resource;
            // The constructor leaves exactly one cell, so CellCount is 1 unless a derived class
            // replaces Cells through the protected setter.
            Cells = new WebDateCellCollection();
            // The single cell covers the row's full interval with the row's resource; the false
            // flag is passed as given to WebDateCell.
            Cells.Add(new WebDateCell(interval, resource, false, view.Control));
        }

        #region Resource
        public Resource Resource { get { return resource; } }
        #endregion
        #region Interval
        public TimeInterval Interval { get { return interval; } }
        #endregion

        #region Cells
        public WebDateCellCollection Cells { get; protected set; }
        #endregion
        #region CellCount
        public int CellCount { get { return Cells.Count; } }
        #endregion
        #region ContainerType
        public CellContainerType ContainerType { get { return CellContainerType.Horizontal; } }
        #endregion
        #region this[index] 
        /// <summary>
        /// With one cell, only index 0 is valid; other indexes fail as the collection does.
        /// </summary>
        public IWebTimeCell this[int index] { get { return Cells[index]; } }
        #endregion

        #region CreateTable
        public SchedulerTable CreateTable() {
            // Every call returns a new, empty table.
            return new SchedulerTable();
        }
        #endregion
    }
    #endregion
    #region WebAgendaViewInfo
    /// <summary>
    /// Agenda view info: rows carry no resource headers, and the JSON it sends describes settings,
    /// resources and custom header texts.
    /// </summary>
    public class WebAgendaViewInfo : WebViewInfoBase<WebAgendaViewRow> {
        AgendaViewStylesJSONHelper stylesJSONHelper;

        public WebAgendaViewInfo(AgendaView view)
            : base(view) {
                // Both providers are chosen once here from ActualDayHeaderOrientation. Later
                // changes to DayHeaderOrientation or adaptivity do not reach this instance.
                CustomHeaderCaptionProvider = CreateCustomHeaderCaptionProvider(view);
                CustomHeaderToolTipProvider = CreateCustomHeaderToolTipProvider(view);
        }

        protected ASPxScheduler Scheduler { get { return View.Control; } }
        public new AgendaView View { get { return (AgendaView)base.View; } }

        public override ResourceBaseCollection Resources {
            get {
                // With no visible resources, the shared empty collection from
                // WebViewInfoBase<WebWeekBase> is used instead of an empty VisibleResources.
                return View.VisibleResources.Count > 0 ? 
                    View.VisibleResources : WebViewInfoBase<WebWeekBase>.EmptyResourceCollection;
            }
        }

        AgendaViewStylesJSONHelper StylesJSONHelper {
            get {
                // Built on first use and then reused, using the control-level Styles.
                if (stylesJSONHelper == null)
                    stylesJSONHelper = new AgendaViewStylesJSONHelper(View, this, View.Control.Styles);
                return stylesJSONHelper;
            }
        }
        protected IAgendaCustomHeaderTextProvider CustomHeaderCaptionProvider { get; set; }
        protected IAgendaCustomHeaderTextProvider CustomHeaderToolTipProvider { get; set; }

        protected internal IAgendaCustomHeaderTextProvider CreateCustomHeaderCaptionProvider(AgendaView view) {
            // Vertical, Horizontal and Auto each get their own caption provider; any other value
            // yields null.
            switch (view.ActualDayHeaderOrientation) {
                case AgendaDayHeaderOrientation.Vertical:
                    return new AgendaCustomVerticalHeaderCaptionProvider(
                          view.Control.InnerControl.ServiceManager);
                case AgendaDayHeaderOrientation.Horizontal:
                    return new AgendaCustomHorizontalHeaderCaptionProvider(
                          view.Control.InnerControl.ServiceManager);
                case AgendaDayHeaderOrientation.Auto:
                    return new AgendaCustomBothHeadersCaptionProvider(
                          view.Control.InnerControl.ServiceManager);
                default:
                    return null;
            }
        }

        protected internal IAgendaCustomHeaderTextProvider CreateCustomHeaderToolTipProvider(AgendaView view) {
            // Same mapping as the caption provider, but for tooltips; Auto gets the provider
            // covering both header kinds.
            switch (view.ActualDayHeaderOrientation) {
                case AgendaDayHeaderOrientation.Vertical:
                    return new AgendaCustomVerticalHeaderToolTipProvider(
                          view.Control.InnerControl.ServiceManager);
                case AgendaDayHeaderOrientation.Horizontal:
                    return new AgendaCustomHorizontalHeaderToolTipProvider(
                          view.Control.InnerControl.ServiceManager);
                case AgendaDayHeaderOrientation.Auto:
                    return new AgendaCustomBothHeadersTooltipProvider(
                          view.Control.InnerControl.ServiceManager);
                default:
                    return null;
            }
        }
        protected internal override IWebViewInfo CreateAdditionalViewElements() {
            // The agenda has no extra view elements, so an empty info stands in for them.
            return new EmptyWebViewInfo();
        }
        protected internal override ResourceHeaderContentLayoutResult CalculateResourceHeadersContentLayout() {
            // No resource headers are laid out, so there is no layout result to return.
            return null;
        }
        protected internal override IWebViewInfo CreateResourceHeader(Resource resource) {
            // Every resource header is an empty info, which keeps resources from adding header
            // cells.
            return new EmptyWebViewInfo();
        }
        protected internal override MergingContainerBase CreateMergingContainer() {
            return new HorizontalMergingContainer();
        }
        protected internal override WebAgendaViewRow CreateCellContainer(TimeInterval interval, Resource resource) {
            // The resource argument is ignored; every row gets ResourceEmpty.Resource. That is why
            // GetResourcesJson appends that resource.
            return new WebAgendaViewRow(View, interval, ResourceEmpty.Resource);
        }
        protected internal override MergingContainerBase CreateResourceHeaderAndCellContainersMergingContainer() {
            return new HorizontalMergingContainer();
        }
        protected internal override MergingContainerBase CreateCellContainersMergingContainer() {
            return new HorizontalMergingContainer();
        }
        protected internal override IWebCellContainer GetWebCellContainer(WebAgendaViewRow resourceContainer) {
            // Only forwards to the base; kept as an override point for derived view infos.
            return base.GetWebCellContainer(resourceContainer);
        }
        protected internal override ResourceHeaderContentLayoutCalculatorBase CreateResourceHeaderContentLayoutCalculator(ASPxSchedulerResourceHeaderOptions resourceHeaderOptions) {
            return null;
        }
        protected override List<object> GetCommonSettingsJsonWithCheckSums() {
            // Sends visible intervals, then resources, each with its checksum, in that fixed
            // order.
            return new List<object> { GetVisibleIntervalsJsonWithCheckSum(), 
                GetResourcesJsonWithCheckSum() 
            };
        }
        protected override List<object> GetViewSettingsJson() {
            // The list has no keys, so each value's position is its identity and enums go out as
            // ints. Inserting or reordering an item shifts every later slot.
            return new List<object> { 
                GetViewStringResources(),
                View.AppointmentDisplayOptions.ShowLabel, 
                View.AppointmentDisplayOptions.ShowResource,
                (int)View.ActualDayHeaderOrientation,
                (int)View.AppointmentDisplayOptions.IconCellVisibility,
                (int)View.AppointmentDisplayOptions.ResourceLocation,
                View.AllowFixedDayHeaders,
                View.AppointmentDisplayOptions.ShowTime
            };
        }
        protected virtual List<string> GetViewStringResources(){
            // Two localized strings in a fixed order: the empty-agenda message first, then the
            // future-repeat message.
            return new List<string> {
                ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Agenda_NoAppointmentsToDisplay),
                SchedulerLocalizer.GetString(SchedulerStringId.Msg_FutureRepeat)
            };
        }
        /// <summary>
        /// Emits one entry per actual resource, then the empty resource last. With two resources,
        /// the result has three entries.
        /// </summary>
        protected override List<object> GetResourcesJson() {
            List<object> result = new List<object>();
            foreach (Resource resource in ActualResources) {
                result.Add(GetResourceJsonCore(resource));
            }
            // Rows built by CreateCellContainer all use this resource, so it needs an entry even
            // when real resources exist.
            result.Add(GetResourceJsonCore(ResourceEmpty.Resource));
            return result;
        }

        protected override List<object> GetTemplateItemsJson() {
            return StylesJSONHelper.GetTemplatesJson();
        }
        protected override Hashtable GetCustomDateHeaders() {
            // Custom date headers are gathered against the empty resource collection, not the
            // view's resources.
            return GetCustomDateHeaders(WebViewInfoBase<WebWeekBase>.EmptyResourceCollection);
        }
        protected override List<object> GetCustomHeaderCaptions(Resource resource, TimeInterval interval) {
            // The resource is ignored; captions depend only on the interval and the chosen
            // provider.
            return CustomHeaderCaptionProvider.GetTexts(interval);
        }
        protected override List<object> GetCustomHeaderToolTips(Resource resource, TimeInterval interval) {
            // Tooltips likewise depend only on the interval and the provider chosen at
            // construction.
            return CustomHeaderToolTipProvider.GetTexts(interval);
        }
    }
    #endregion

    #region AgendaCustomSpecificHeaderTextProviderBase
    /// <summary>
    /// Base for header text providers that read strings from a service of type T in the control's
    /// service manager. GetTexts wraps the core result under HeaderOrientationKey.
    /// </summary>
    public abstract class AgendaCustomSpecificHeaderTextProviderBase<T> : IAgendaCustomSpecificHeaderTextProvider {
        public AgendaCustomSpecificHeaderTextProviderBase(DevExpress.Services.Internal.ServiceManager serviceManager) {
            // A null manager throws ArgumentNullException with no parameter name.
            if (serviceManager == null)
                throw new ArgumentNullException();
            ServiceManager = serviceManager;
        }

        protected DevExpress.Services.Internal.ServiceManager ServiceManager { get; private set; }

        /// <summary>
        /// A non-empty core result is wrapped as a one-item list holding a Hashtable. For example,
        /// ["A", ""] becomes [{ key: ["A", ""] }]. An empty core result yields an empty list with
        /// no Hashtable.
        /// </summary>
        public List<object> GetTexts(TimeInterval interval) {
            List<object> result = GetTextsCore(interval);
            // Hashtable rejects a null key, so a derived provider that reaches this branch must
            // override HeaderOrientationKey; the base returns null.
            if (result.Count > 0)
                return new List<object>() {
                    new Hashtable() {
                        { HeaderOrientationKey,  result}
                }};
            return new List<object>();
        }

        public List<object> GetTextsCore(TimeInterval interval) {
            // The service is looked up by T's type each call; when none is registered, the result
            // is an empty list.
            T service = (T)ServiceManager.GetService(typeof(T));
            if (service == null)
                return new List<object>();
            // Only the interval's start date is passed, so a multi-day interval gets the texts for
            // its first day.
            List<string> texts = GetTextsFromService(service, interval.Start);
            // The texts are kept only if at least one is neither null nor empty, and then all are
            // kept, including empty ones. ["", null] gives an empty list; [" ", ""] is returned as
            // is.
            if (texts.Any(t => !string.IsNullOrEmpty(t)))
                return texts.Cast<object>().ToList();
            return new List<object>();
        }
        /// <summary>
        /// Derived providers pick which service method supplies the strings for a given date.
        /// </summary>
        protected abstract List<string> GetTextsFromService(T service, DateTime date);
        /// <summary>
        /// Null by default; derived providers supply the key that labels their texts in the JSON.
        /// </summary>
        public virtual string HeaderOrientationKey { get { return null; } }
    }
    #endregion
}
