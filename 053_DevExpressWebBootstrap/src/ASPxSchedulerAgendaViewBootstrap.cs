/*
 * Adapts the scheduler's Agenda View to Bootstrap rendering by subclassing the stock view, its
 * factory helper, its web renderer and its style classes. The view lazily creates one CssClasses
 * object, and CreateStyles passes that object into BootstrapAgendaViewStyles. That styles object
 * hands the same instance on to each nested style object it creates: vertical, horizontal and
 * today date headers, plus appointment rows. Each default style getter then builds a fresh style
 * whose CssClass is read from those CSS class objects, often joined with the scheduler-wide
 * classes. For output, CreateFactoryHelper supplies a helper whose renderer tags the scroll
 * container and the table with Bootstrap classes.
 */
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils.Serializing;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Rendering;

namespace DevExpress.Web.Bootstrap
{
    /// <summary>
    /// Agenda view that renames the inherited caption properties, hides the inherited styling and
    /// naming members, and routes appearance through CssClasses. It implements the internal view
    /// interface so shared Bootstrap code can reach CssClasses as the base CSS class type.
    /// </summary>
    public class BootstrapAgendaView : AgendaView, Internal.IBootstrapSchedulerView
    {
        /// <summary>
        /// Stays null until CssClasses is first read.
        /// </summary>
        BootstrapAgendaViewCssClasses cssClasses;

        /// <summary>
        /// Taking a BootstrapScheduler here is what lets Control, CreateStyles and the renderer
        /// cast the base control to BootstrapScheduler.
        /// </summary>
        public BootstrapAgendaView(BootstrapScheduler scheduler)
            : base(scheduler)
        {
        }

        [NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), Category("Appearance"), Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Agenda View.")]
        public virtual BootstrapAgendaViewCssClasses CssClasses
        {
            get
            {
                // Created on first read and reused afterwards, so CreateStyles and the explicit
                // interface property share one instance; passing this binds it to this view.
                if (cssClasses == null)
                    cssClasses = new BootstrapAgendaViewCssClasses(this);
                return cssClasses;
            }
        }

        /// <summary>
        /// Exposes Styles.ScrollAreaHeight as a whole number of pixels.
        /// </summary>
        [Description(""), AutoFormatEnable, DefaultValue(0), NotifyParentProperty(true), Localizable(false)]
        public int ScrollAreaHeight
        {
            get
            {
                Unit scrollAreaHeight = Styles.ScrollAreaHeight;
                // Only a non-empty pixel unit is reported. A height of 50% or an empty unit reads
                // as 0, and 250.7px reads as 250 because the cast truncates.
                if (scrollAreaHeight.Type == UnitType.Pixel && scrollAreaHeight.IsEmpty == false)
                    return (int)scrollAreaHeight.Value;
                return 0;
            }
            set
            {
                // Always stores a pixel unit, so setting 0 stores a zero-pixel height rather than
                // an empty one, although the getter reads both as 0.
                Styles.ScrollAreaHeight = Unit.Pixel(value);
            }
        }

        /// <summary>
        /// Alias for the inherited ShortDisplayName; the hidden property below and this one read
        /// and write the same value.
        /// </summary>
        [NotifyParentProperty(true), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), Description(""), Localizable(true), AutoFormatDisable]
        public new string ViewSelectorCaption { get { return base.ShortDisplayName; } set { base.ShortDisplayName = value; } }
        /// <summary>
        /// Alias for the inherited DisplayName, used as the go-to-date dialog caption.
        /// </summary>
        [XtraSerializableProperty(XtraSerializationFlags.DefaultValue), Description(""), Localizable(true), NotifyParentProperty(true), AutoFormatDisable]
        public new string GoToDateDialogCaption { get { return base.DisplayName; } set { base.DisplayName = value; } }
        /// <summary>
        /// The setter goes through this.MenuCaption, which resolves to the hiding property below
        /// and then to base.MenuCaption, so both paths reach the same storage.
        /// </summary>
        [Localizable(true), Description(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable]
        public new string ContextMenuCaption { get { return base.MenuCaption; } set { this.MenuCaption = value; } }
        /// <summary>
        /// The cast holds because the constructor only accepts a BootstrapScheduler.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }

        #region obsolete

        /// <summary>
        /// These redeclarations only forward to the base members. Their attributes keep them out of
        /// the designer, the property grid, serialization and IntelliSense, so the caption aliases
        /// and CssClasses are the visible surface. ScrollAreaHeight reads and writes through this
        /// Styles property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public new AgendaViewStyles Styles { get { return base.Styles; } }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public new AgendaViewStyles AgendaViewStyles { get { return base.AgendaViewStyles; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new string ShortDisplayName { get { return base.ShortDisplayName; } set { base.ShortDisplayName = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new string DisplayName { get { return base.DisplayName; } set { base.DisplayName = value; } }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new string MenuCaption { get { return base.MenuCaption; } set { base.MenuCaption = value; } }

        #endregion

        /// <summary>
        /// Swapping in the Bootstrap helper is what makes renderer creation produce
        /// BootstrapSchedulerAgendaViewWebRenderer for this view.
        /// </summary>
        protected internal override ViewFactoryHelper CreateFactoryHelper()
        {
            return new BootstrapSchedulerAgendaViewFactoryHelper();
        }

        protected internal override ASPxSchedulerStylesBase CreateStyles()
        {
            // Reading CssClasses here creates it if it does not exist yet, so the styles always
            // receive a non-null CSS class object.
            return new BootstrapAgendaViewStyles(Control, CssClasses);
        }

        public override string ToString()
        {
            // The view formats as an empty string whatever its captions are.
            return string.Empty;
        }

        /// <summary>
        /// Explicit interface implementation that returns the same lazily created object, upcast to
        /// the shared base type.
        /// </summary>
        BootstrapSchedulerCssClassesBase Internal.IBootstrapSchedulerView.CssClasses { get { return CssClasses; } }
    }
}

namespace DevExpress.Web.Bootstrap.Internal
{
    /// <summary>
    /// BootstrapAgendaView.CreateFactoryHelper supplies this helper, so the view it sees there is a
    /// BootstrapAgendaView.
    /// </summary>
    public class BootstrapSchedulerAgendaViewFactoryHelper : AgendaViewFactoryHelper
    {
        public override WebViewRenderer CreateWebViewRenderer(ISchedulerWebViewInfoBase viewInfo)
        {
            // The cast throws InvalidCastException if the view info belongs to another view type.
            return new BootstrapSchedulerAgendaViewWebRenderer((BootstrapAgendaView)viewInfo.View, viewInfo);
        }
    }

    /// <summary>
    /// Renderer for the Agenda View that swaps the stock styling for Bootstrap element classes and
    /// builds its table from the view info.
    /// </summary>
    public class BootstrapSchedulerAgendaViewWebRenderer : AgendaViewWebRenderer
    {
        /// <summary>
        /// Inside this class, View resolves to the re-typed View property below, so Control comes
        /// from a BootstrapAgendaView.
        /// </summary>
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)View.Control; } }

        public BootstrapSchedulerAgendaViewWebRenderer(BootstrapAgendaView view, ISchedulerWebViewInfoBase viewInfo)
            : base(view, viewInfo)
        {
        }

        /// <summary>
        /// Re-types the base view so members can use the Bootstrap view without casting.
        /// </summary>
        public new BootstrapAgendaView View { get { return (BootstrapAgendaView)base.View; } }

        /// <summary>
        /// Does not call the base implementation, so these two settings are all the styling this
        /// renderer applies here.
        /// </summary>
        public override void ApplyStyles()
        {
            // Adds the agenda scroll container class to the default class name set on the scroll
            // container.
            RenderUtils.AppendDefaultDXClassName(ScrollContainer, "dxbs-agenda-sc");
            // Marks the table to render as both a table and a bordered table Bootstrap element.
            BootstrapRenderUtils.SetRenderElement(WebTable, BootstrapRenderElement.Table, BootstrapRenderElement.TableBordered);
        }

        protected override Table CreateViewTable()
        {
            // The first call returns the view info's table object, and the second turns it into
            // the Web Forms Table that is rendered.
            return ViewInfo.CreateTable().CreateTable();
        }

        protected override void PrepareScrollContainer(WebControl container, Unit height)
        {
            // An empty height leaves the container's own Height untouched instead of overwriting
            // it with an empty unit.
            if (!height.IsEmpty)
                container.Height = height;
            // The scroll class name comes from the scheduler's render service, so it follows
            // whatever that service returns.
            RenderUtils.AppendDefaultDXClassName(container, View.Control.Services.RenderService.GetViewScrollCssClassName());
        }
    }

    /// <summary>
    /// Default styles for the Agenda View. Each getter returns a new style object on every call,
    /// with its CssClass taken from the view's CssClasses and, for most parts, combined with the
    /// matching scheduler-wide class.
    /// </summary>
    public class BootstrapAgendaViewStyles : AgendaViewStyles
    {
        public BootstrapAgendaViewStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses)
            : base(scheduler)
        {
            // Kept so the nested style factories and the default getters below can read the
            // view-level classes.
            this.CssClasses = cssClasses;
        }

        /// <summary>
        /// Owner is cast to BootstrapScheduler; the view passes its Control here, which is one.
        /// </summary>
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }
        /// <summary>
        /// Scheduler-wide CSS classes, combined with the view-level classes in most of the getters
        /// below.
        /// </summary>
        protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }

        /// <summary>
        /// The scheduler parameter is not used; the typed Scheduler property and the shared
        /// CssClasses are passed on instead, and the four factories below do the same.
        /// </summary>
        protected override AgendaVerticalDateHeaderStyles CreateVerticalDateHeaderStyles(ASPxScheduler.ASPxScheduler scheduler)
        {
            return new BootstrapAgendaVerticalDateHeaderStyles(Scheduler, CssClasses);
        }
        protected override AgendaHorizontalDateHeaderStyles CreateHorizontalDateHeaderStyles(ASPxScheduler.ASPxScheduler scheduler)
        {
            return new BootstrapAgendaHorizontalDateHeaderStyles(Scheduler, CssClasses);
        }
        protected override AgendaTodayVerticalDateHeaderStyles CreateTodayVerticalDateHeaderStyles(ASPxScheduler.ASPxScheduler scheduler)
        {
            return new BootstrapAgendaTodayVerticalDateHeaderStyles(Scheduler, CssClasses);
        }
        protected override AgendaTodayHorizontalDateHeaderStyles CreateTodayHorizontalDateHeaderStyles(ASPxScheduler.ASPxScheduler scheduler)
        {
            return new BootstrapAgendaTodayHorizontalDateHeaderStyles(Scheduler, CssClasses);
        }
        protected override AgendaAppointmentStyles CreateAppointmentStyles(ASPxScheduler.ASPxScheduler scheduler)
        {
            return new BootstrapAgendaAppointmentStyles(Scheduler, CssClasses);
        }

        protected internal override AgendaEmptyCellStyle GetDefaultEmptyCellStyle()
        {
            // Unlike most getters here, the empty cell takes only the view-level class, with no
            // scheduler-wide part.
            return new AgendaEmptyCellStyle()
            {
                CssClass = CssClasses.GetEmptyCellCssClassForRender()
            };
        }
        protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle()
        {
            // The time marker line gets the shared empty style from BootstrapSchedulerStyles
            // rather than a new object.
            return BootstrapSchedulerStyles.EmptyStyle;
        }
        protected internal override AppearanceStyle GetDefaultControlStyle()
        {
            // Keeps the stock control style unchanged.
            return base.GetDefaultControlStyle();
        }
        protected internal override HeaderStyle GetDefaultDateHeaderStyle()
        {
            // Pattern used by most getters below: the scheduler-wide class comes first and the
            // view-level class second in CombineCssClasses, so a page can target the generic
            // header and the agenda-specific header separately.
            return new HeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender())
            };
        }
        protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle()
        {
            // The timeline date header reuses exactly the same class pair as the plain date
            // header.
            return new HeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender())
            };
        }
        protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle()
        {
            // The alternate timeline header uses the alternate date header classes, matching
            // GetDefaultAlternateDateHeaderStyle below.
            return new HeaderStyle()
            {
                CssClass =  RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender())
            };
        }
        protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle()
        {
            return new HeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender())
            };
        }
        protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle()
        {
            // Horizontal and vertical resource headers each combine their own pair of
            // scheduler-wide and view-level classes.
            return new HorizontalResourceHeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetHorizontalResourceHeaderCssClassForRender(), CssClasses.GetHorizontalResourceHeaderCssClassForRender())
            };
        }
        protected internal override HeaderStyle GetDefaultVerticalResourceHeaderStyle()
        {
            return new HeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetVerticalResourceHeaderCssClassForRender(), CssClasses.GetVerticalResourceHeaderCssClassForRender())
            };
        }
        protected internal override HeaderStyle GetDefaultDayHeaderStyle()
        {
            // Day headers follow the same scheduler-then-view combination.
            return new HeaderStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDayHeaderCssClassForRender(), CssClasses.GetDayHeaderCssClassForRender())
            };
        }
        protected internal override RightTopCornerStyle GetDefaultRightTopCornerStyle()
        {
            // The right and left top corners follow the same pattern, each with its own class
            // pair.
            return new RightTopCornerStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetRightTopCornerCssClassForRender(), CssClasses.GetRightTopCornerCssClassForRender())
            };
        }
        protected internal override LeftTopCornerStyle GetDefaultLeftTopCornerStyle()
        {
            return new LeftTopCornerStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetLeftTopCornerCssClassForRender(), CssClasses.GetLeftTopCornerCssClassForRender())
            };
        }
        protected internal override AppointmentStyle GetDefaultAppointmentStyle()
        {
            // Appointment classes combine scheduler-wide and agenda-level names; the per-cell
            // appointment classes come from BootstrapAgendaAppointmentStyles.
            return new AppointmentStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAppointmentCssClassForRender(), CssClasses.GetAppointmentCssClassForRender())
            };
        }
        protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle()
        {
            // Vertical and horizontal group separators use separate class pairs.
            return new GroupSeparatorStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorVerticalCssClassForRender(), CssClasses.GetGroupSeparatorVerticalCssClassForRender())
            };
        }
        protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle()
        {
            return new GroupSeparatorStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorHorizontalCssClassForRender(), CssClasses.GetGroupSeparatorHorizontalCssClassForRender())
            };
        }
        protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle()
        {
            // Inner borders get the shared empty style object instead of a new instance.
            return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
        }
        protected internal override MoreButtonStyle GetDefaultMoreButtonStyle()
        {
            // The more button follows the scheduler-then-view combination.
            return new MoreButtonStyle()
            {
                CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender())
            };
        }
    }

    /// <summary>
    /// Styles for the vertical date header cells. Each getter reads only the VerticalDateHeader
    /// part of the view's CssClasses, with no scheduler-wide class combined.
    /// </summary>
    public class BootstrapAgendaVerticalDateHeaderStyles : AgendaVerticalDateHeaderStyles
    {
        public BootstrapAgendaVerticalDateHeaderStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses)
            : base(scheduler)
        {
            // Stored after the base constructor runs; the getters below read it on each call.
            this.CssClasses = cssClasses;
        }

        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }

        protected internal override AgendaDateCellStyle GetDefaultDateCellStyle()
        {
            // Each cell kind, whether date, day, day of week or month of year, maps to its own
            // class on VerticalDateHeader.
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.VerticalDateHeader.GetDateCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultDayCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.VerticalDateHeader.GetDayCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultDayOfWeekCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.VerticalDateHeader.GetDayOfWeekCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultMonthOfYearCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.VerticalDateHeader.GetMonthOfYearCellCssClassForRender()
            };
        }
    }

    /// <summary>
    /// Styles for the horizontal date header. The date row, day caption and year caption each read
    /// one class from HorizontalDateHeader.
    /// </summary>
    public class BootstrapAgendaHorizontalDateHeaderStyles : AgendaHorizontalDateHeaderStyles
    {
        public BootstrapAgendaHorizontalDateHeaderStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses)
            : base(scheduler)
        {
            this.CssClasses = cssClasses;
        }

        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }

        protected internal override AgendaCellStyleBase GetDefaultDateRowStyle()
        {
            // The whole date row gets one class; the day and year captions inside it are styled
            // separately below.
            return new AgendaCellStyleBase()
            {
                CssClass = CssClasses.HorizontalDateHeader.GetDateRowCssClassForRender()
            };
        }
        protected internal override EditorCaptionStyle GetDefaultDayCaptionStyle()
        {
            return new EditorCaptionStyle()
            {
                CssClass = CssClasses.HorizontalDateHeader.GetDayCaptionCssClassForRender()
            };
        }
        protected internal override EditorCaptionStyle GetDefaultYearCaptionStyle()
        {
            return new EditorCaptionStyle()
            {
                CssClass = CssClasses.HorizontalDateHeader.GetYearCaptionCssClassForRender()
            };
        }
    }

    /// <summary>
    /// Same layout as the vertical date header styles, but the classes come from
    /// TodayVerticalDateHeader, so today's header can be styled apart from other dates.
    /// </summary>
    public class BootstrapAgendaTodayVerticalDateHeaderStyles : AgendaTodayVerticalDateHeaderStyles
    {
        public BootstrapAgendaTodayVerticalDateHeaderStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses)
            : base(scheduler)
        {
            this.CssClasses = cssClasses;
        }

        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }

        protected internal override AgendaDateCellStyle GetDefaultDateCellStyle()
        {
            // Mirrors the vertical date cell getter, reading TodayVerticalDateHeader instead.
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.TodayVerticalDateHeader.GetDateCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultDayCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.TodayVerticalDateHeader.GetDayCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultDayOfWeekCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.TodayVerticalDateHeader.GetDayOfWeekCellCssClassForRender()
            };
        }
        protected internal override AgendaDateCellStyle GetDefaultMonthOfYearCellStyle()
        {
            return new AgendaDateCellStyle()
            {
                CssClass = CssClasses.TodayVerticalDateHeader.GetMonthOfYearCellCssClassForRender()
            };
        }
    }

    /// <summary>
    /// Same layout as the horizontal date header styles, with classes from
    /// TodayHorizontalDateHeader.
    /// </summary>
    public class BootstrapAgendaTodayHorizontalDateHeaderStyles : AgendaTodayHorizontalDateHeaderStyles
    {
        public BootstrapAgendaTodayHorizontalDateHeaderStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses)
            : base(scheduler)
        {
            this.CssClasses = cssClasses;
        }

        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }

        protected internal override AgendaCellStyleBase GetDefaultDateRowStyle()
        {
            // Mirrors the horizontal date row getter for today's row.
            return new AgendaCellStyleBase()
            {
                CssClass = CssClasses.TodayHorizontalDateHeader.GetDateRowCssClassForRender()
            };
        }
        protected internal override EditorCaptionStyle GetDefaultDayCaptionStyle()
        {
            return new EditorCaptionStyle()
            {
                CssClass = CssClasses.TodayHorizontalDateHeader.GetDayCaptionCssClassForRender()
            };
        }
        protected internal override EditorCaptionStyle GetDefaultYearCaptionStyle()
        {
            return new EditorCaptionStyle()
            {
                CssClass = CssClasses.TodayHorizontalDateHeader.GetYearCaptionCssClassForRender()
            };
        }
    }

    /// <summary>
    /// Styles for the cells of an agenda appointment row. Each cell kind reads its own class from
    /// the AppointmentRow part of the view's CssClasses.
    /// </summary>
    public class BootstrapAgendaAppointmentStyles : AgendaAppointmentStyles
    {
        public BootstrapAgendaAppointmentStyles(BootstrapScheduler scheduler, BootstrapAgendaViewCssClasses cssClasses) : base(scheduler)
        {
            this.CssClasses = cssClasses;
        }

        protected BootstrapAgendaViewCssClasses CssClasses { get; private set; }

        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentStatusCellStyle()
        {
            // The status cell gets its own class, separate from the time and content cells.
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetStatusCellCssClassForRender()
            };
        }
        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentStartArrowIconCellStyle()
        {
            // The start and end arrow icon cells have separate classes, so the two arrows can be
            // styled independently.
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetStartArrowIconCellCssClassForRender()
            };
        }
        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentTimeCellStyle()
        {
            // The time cell class applies to the cell that holds the appointment's time.
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetTimeCellCssClassForRender()
            };
        }
        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentEndArrowIconCellStyle()
        {
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetEndArrowIconCellCssClassForRender()
            };
        }
        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentIconCellStyle()
        {
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetIconCellCssClassForRender()
            };
        }
        /// <summary>
        /// Main content cell class; the resource cell below has its own class, so the two columns
        /// can differ.
        /// </summary>
        protected internal override AgendaAppointmentCellStyle GetDefaultAppointmentMainContentCellStyle()
        {
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetMainContentCellCssClassForRender()
            };
        }
        protected internal override AgendaAppointmentCellStyle GetDefaultResourceCellStyle()
        {
            return new AgendaAppointmentCellStyle()
            {
                CssClass = CssClasses.AppointmentRow.GetResourceCellCssClassForRender()
            };
        }
    }
}
