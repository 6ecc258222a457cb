/*
 * Holds the parts of one rendered appointment template and works out their styles. Container
 * classes group text, image, separator and agenda cell items with a status control, and item
 * classes build their styles through a styles helper taken from the view info. Each item sets its
 * first style in its constructor by calling GetStyle with null. Later, a container's RefreshStyles
 * pushes styles down to its items through RefreshStyle: text items rebuild font and wrap from the
 * style they are given, agenda cells store their own cell style, and image and separator items
 * keep the style they were built with.
 */
using System.Web.UI.WebControls;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Drawing;
using DevExpress.Utils;
using DevExpress.XtraScheduler.Services;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Utils.Html;
using DevExpress.XtraScheduler.Localization;
using DevExpress.Web.ASPxScheduler.Rendering.Internal;
using DevExpress.Web.ASPxScheduler.Rendering;

namespace DevExpress.Web.ASPxScheduler.Drawing {
    /// <summary>
    /// Base container for one appointment's template parts. The constructor starts with an empty
    /// image collection and asks the subclass for its status control. That call runs before any
    /// derived constructor body, so the overrides here only create a new control.
    /// </summary>
    public abstract class AppointmentTemplateItems {
        AppointmentTextItem title;
        AppointmentTextItem startTimeText;
        AppointmentTextItem endTimeText;
        AppointmentStatusControl statusControl;
        DXCollection<AppointmentImageItem> images;
        /// <summary>
        /// Shared appointment style handed to text, image and arrow items on refresh. While it is
        /// null, text items fall back to the helper's appointment style.
        /// </summary>
        AppearanceStyleBase aptStyle;
        protected AppointmentTemplateItems() {
            this.images = new DXCollection<AppointmentImageItem>();
            this.statusControl = CreateAppointmentStatusControl();
        }
        public AppointmentTextItem Title { get { return title; } set { title = value; } }
        public AppointmentTextItem StartTimeText { get { return startTimeText; } set { startTimeText = value; } }
        public AppointmentTextItem EndTimeText { get { return endTimeText; } set { endTimeText = value; } }
        public AppearanceStyleBase AppointmentStyle { get { return aptStyle; } set { aptStyle = value; } }
        public DXCollection<AppointmentImageItem> Images { get { return images; } set { images = value; } }
        public AppointmentStatusControl StatusControl { get { return statusControl; } set { statusControl = value; } }
        protected internal abstract AppointmentStatusControl CreateAppointmentStatusControl();
        /// <summary>
        /// Title, StartTimeText and EndTimeText must all be assigned before this runs, because they
        /// are dereferenced without a check. Images get RefreshStyle too, but for
        /// AppointmentImageItem that is the base no-op, so their styles do not change.
        /// </summary>
        public virtual void RefreshStyles() {
            Title.RefreshStyle(this.AppointmentStyle);
            StartTimeText.RefreshStyle(this.AppointmentStyle);
            EndTimeText.RefreshStyle(this.AppointmentStyle);
            foreach (AppointmentImageItem item in Images)
                item.RefreshStyle(this.AppointmentStyle);
        }
    }
    /// <summary>
    /// Adds start and end continue arrows. They are refreshed after the base items, and both must
    /// be assigned before RefreshStyles runs.
    /// </summary>
    public abstract class AppointmentWithContinueItemsTemplateItems : AppointmentTemplateItems {
        public AppointmentImageItem StartContinueArrow { get; set; }
        public AppointmentImageItem EndContinueArrow { get; set; }
        public override void RefreshStyles() {
            base.RefreshStyles();
            StartContinueArrow.RefreshStyle(this.AppointmentStyle);
            EndContinueArrow.RefreshStyle(this.AppointmentStyle);
        }
    }
    /// <summary>
    /// Horizontal layout, which adds continue texts and clock controls. The clocks are plain
    /// WebControls and RefreshStyles never touches them.
    /// </summary>
    public class HorizontalAppointmentTemplateItems : AppointmentWithContinueItemsTemplateItems {
        AppointmentTextItem startContinueText;
        AppointmentTextItem endContinueText;
        WebControl startTimeClock;
        WebControl endTimeClock;
        public AppointmentTextItem StartContinueText { get { return startContinueText; } set { startContinueText = value; } }
        public AppointmentTextItem EndContinueText { get { return endContinueText; } set { endContinueText = value; } }
        public WebControl StartTimeClock { get { return startTimeClock; } set { startTimeClock = value; } }
        public WebControl EndTimeClock { get { return endTimeClock; } set { endTimeClock = value; } }
        protected internal override AppointmentStatusControl CreateAppointmentStatusControl() {
            return new HorizontalAppointmentStatusControl();
        }
        /// <summary>
        /// The base chain has already refreshed the title, times, images and arrows; here the two
        /// continue texts are also rebuilt from AppointmentStyle.
        /// </summary>
        public override void RefreshStyles() {
            base.RefreshStyles();
            StartContinueText.RefreshStyle(this.AppointmentStyle);
            EndContinueText.RefreshStyle(this.AppointmentStyle);
        }
    }
    /// <summary>
    /// Agenda layout, where each cell has its own style property. Description is declared here, but
    /// RefreshStyles does not refresh it.
    /// </summary>
    public class AgendaAppointmentTemplateItems : AppointmentWithContinueItemsTemplateItems {
        public AgendaAppointmentStatusCellItem StatusCell { get; set; }
        public AgendaAppointmentStartArrowIconCellItem StartArrowIconCell { get; set; }
        public AgendaAppointmentTimeCellItem TimeCell { get; set; }
        public AgendaAppointmentEndArrowIconCellItem EndArrowIconCell { get; set; }
        public AgendaAppointmentIconCellItem IconCell { get; set; }
        public AgendaAppointmentMainContentCellItem AppointmentMainContentCell { get; set; }
        public AgendaAppointmentResourceCellItem AppointmentResourceCell { get; set; }
        public AppointmentTextItem Description { get; set; }
        public AgendaAppointmentCellStyle StatusCellStyle { get; set; }
        public AgendaAppointmentCellStyle StartArrowCellStyle { get; set; }
        public AgendaAppointmentCellStyle TimeCellStyle { get; set; }
        public AgendaAppointmentCellStyle EndArrowCellStyle { get; set; }
        public AgendaAppointmentCellStyle IconCellStyle { get; set; }
        public AgendaAppointmentCellStyle MainContentCellStyle { get; set; }
        public AgendaAppointmentCellStyle ResourceCellStyle { get; set; }
        protected internal override AppointmentStatusControl CreateAppointmentStatusControl() {
            return new VerticalAppointmentStatusControl();
        }
        /// <summary>
        /// Each cell receives its matching cell style rather than AppointmentStyle, and agenda
        /// cells store that object directly. If a cell style is left null, that cell's Style
        /// becomes null.
        /// </summary>
        public override void RefreshStyles() {
            base.RefreshStyles();
            StatusCell.RefreshStyle(this.StatusCellStyle);
            StartArrowIconCell.RefreshStyle(this.StartArrowCellStyle);
            TimeCell.RefreshStyle(this.TimeCellStyle);
            EndArrowIconCell.RefreshStyle(this.EndArrowCellStyle);
            IconCell.RefreshStyle(this.IconCellStyle);
            AppointmentMainContentCell.RefreshStyle(this.MainContentCellStyle);
            AppointmentResourceCell.RefreshStyle(this.ResourceCellStyle);
        }
    }
    /// <summary>
    /// Vertical layout with no continue arrows. It adds a horizontal separator and a description
    /// text.
    /// </summary>
    public class VerticalAppointmentTemplateItems : AppointmentTemplateItems {
        AppointmentHorizontalSeparatorItem horizontalSeparator;
        AppointmentTextItem description;
        public AppointmentHorizontalSeparatorItem HorizontalSeparator { get { return horizontalSeparator; } set { horizontalSeparator = value; } }
        public AppointmentTextItem Description { get { return description; } set { description = value; } }
        protected internal override AppointmentStatusControl CreateAppointmentStatusControl() {
            return new VerticalAppointmentStatusControl();
        }
        public override void RefreshStyles() {
            base.RefreshStyles();
            // The separator inherits the base no-op RefreshStyle, so it keeps the style it
            // computed at construction. Description is rebuilt from AppointmentStyle.
            HorizontalSeparator.RefreshStyle(this.AppointmentStyle);
            Description.RefreshStyle(this.AppointmentStyle);
        }
    }
    /// <summary>
    /// Base for every template part. It holds the part's visibility, its current style and the view
    /// info used to look up styles.
    /// </summary>
    public abstract class AppointmentTemplateItem {
        bool visible;
        AppearanceStyleBase style;
        /// <summary>
        /// ViewInfo is assigned before Initialize runs because the GetStyle overrides call
        /// CreateStylesHelper, which reads ViewInfo.View. If the order were reversed, that lookup
        /// would fail.
        /// </summary>
        protected AppointmentTemplateItem(ISchedulerWebViewInfoBase viewInfo) {
            this.ViewInfo = viewInfo;
            Initialize();
        }
        public bool Visible { get { return visible; } set { visible = value; } }
        public AppearanceStyleBase Style { get { return style; } }
        protected ISchedulerWebViewInfoBase ViewInfo { get; private set; }
        /// <summary>
        /// Items start visible. Their first style is computed with a null appointment style, which
        /// means none has been supplied yet.
        /// </summary>
        protected internal virtual void Initialize() {
            visible = true;
            this.style = GetStyle(null);
        }
        /// <summary>
        /// Builds a new helper on every call from the view, the view info and the control's Styles
        /// collection.
        /// </summary>
        protected internal virtual StylesHelper CreateStylesHelper() {
            return StylesHelper.Create(this.ViewInfo.View, ViewInfo, ViewInfo.View.Control.Styles);
        }
        protected internal abstract AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle);
        /// <summary>
        /// By default a refresh does nothing, so the style chosen at construction stays in place.
        /// </summary>
        internal virtual void RefreshStyle(AppearanceStyleBase appointmentStyle) { }
        protected void SetStyle(AppearanceStyleBase style) {
            this.style = style;
        }
    }
    public class AppointmentImageItem : AppointmentTemplateItem {
        public AppointmentImageItem(ImageProperties imageProperties, ISchedulerWebViewInfoBase viewInfo)
            : this(imageProperties, default(AppointmentImageType), viewInfo) { }
        public AppointmentImageItem(ImageProperties imageProperties, AppointmentImageType imageType, ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) {
            ImageProperties = imageProperties;
            ImageType = imageType;
        }
        public ImageProperties ImageProperties { get; set; }
        public AppointmentImageType ImageType { get; private set; }
        /// <summary>
        /// Always returns a new, empty style whatever argument is passed.
        /// </summary>
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            return new AppearanceStyleBase();
        }
        /// <summary>
        /// Hands this item to the control's render service to produce its render output.
        /// </summary>
        protected internal object CreateRenderResult() {
            return ViewInfo.View.Control.Services.RenderService.GetAppointmentImageRenderResult(this);
        }
    }
    public class AppointmentTextItem : AppointmentTemplateItem, IViewInfoTextItem {
        /// <summary>
        /// Starts as an empty string, not null.
        /// </summary>
        string text = string.Empty;
        public AppointmentTextItem(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        public string Text { get { return text; } set { text = value; } }
        /// <summary>
        /// Copies only the font and the Wrap setting from the appointment style; colors and borders
        /// are not carried over. When the argument is null, as it is during Initialize, the
        /// helper's appointment style is used instead.
        /// </summary>
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            AppearanceStyleBase result = new AppearanceStyleBase();
            StylesHelper stylesHelper = CreateStylesHelper();
            if (appointmentStyle == null)
                appointmentStyle = stylesHelper.GetAppointmentStyle();
            result.CopyFontFrom(appointmentStyle);
            result.Wrap = appointmentStyle.Wrap;
            return result;
        }
        /// <summary>
        /// Rebuilds the style from the given appointment style and replaces the stored one.
        /// </summary>
        internal override void RefreshStyle(AppearanceStyleBase appointmentStyle) {
            AppearanceStyleBase style = GetStyle(appointmentStyle);
            SetStyle(style);
        }
    }
    public class AppointmentHorizontalSeparatorItem : AppointmentTemplateItem {
        public AppointmentHorizontalSeparatorItem(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        /// <summary>
        /// Starts from the horizontal separator style and overlays the inner borders style. If the
        /// top border is still empty after that, its color, style and width are each copied from
        /// the top border of the appointment style.
        /// </summary>
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            StylesHelper stylesHelper = CreateStylesHelper();
            AppointmentInnerBordersStyle bordersStyle = stylesHelper.GetAppointmentInnerBordersStyle();
            AppointmentHorizontalSeparatorStyle result = stylesHelper.GetAppointmentHorizontalSeparatorStyle();
            result.CopyFrom(bordersStyle);
            if (result.BorderTop.IsEmpty) {
                result.BorderTop.BorderColor = stylesHelper.GetAppointmentStyle().GetBorderColorTop();
                result.BorderTop.BorderStyle = stylesHelper.GetAppointmentStyle().GetBorderStyleTop();
                result.BorderTop.BorderWidth = stylesHelper.GetAppointmentStyle().GetBorderWidthTop();
            }
            return result;
        }
    }
    /// <summary>
    /// Base for agenda cells. A refresh stores the passed style object itself in place of the style
    /// built at construction.
    /// </summary>
    public abstract class AgendaAppointmentTemplateItemBase : AppointmentTemplateItem {
        protected AgendaAppointmentTemplateItemBase(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        internal override void RefreshStyle(AppearanceStyleBase appointmentStyle) {
            base.RefreshStyle(appointmentStyle);
            SetStyle(appointmentStyle);
        }
    }
    public class AgendaAppointmentStatusCellItem : AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentStatusCellItem(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            // The cast needs the helper returned by StylesHelper.Create to be an
            // AgendaViewStylesHelper; any other type throws InvalidCastException. The
            // appointmentStyle argument is ignored.
            AgendaViewStylesHelper agendaStyles = (AgendaViewStylesHelper)CreateStylesHelper();
            return agendaStyles.GetAppointmentStatusCellStyle();
        }
    }
    public class AgendaAppointmentStartArrowIconCellItem : AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentStartArrowIconCellItem(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            AgendaViewStylesHelper agendaStyles = (AgendaViewStylesHelper)CreateStylesHelper();
            return agendaStyles.GetAppointmentStartArrowIconCellStyle();
        }
    }
    public class AgendaAppointmentTimeCellItem : AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentTimeCellItem(ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) {
            AgendaViewStylesHelper agendaStyles = (AgendaViewStylesHelper)CreateStylesHelper();
            return agendaStyles.GetAppointmentTimeCellStyle();
        }
    }
}
