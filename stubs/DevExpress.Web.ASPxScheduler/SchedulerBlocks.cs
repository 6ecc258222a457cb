// Stand-in for the web scheduler's control blocks (each puts one part of the scheduler's markup into its content div), the
// related controls they host (view navigator, visible interval, navigation buttons, menus) and the scheduler's factory members
// and options that fragment 053's Bootstrap scheduler overrides (written from those callers; compiled into 004).
using System;
using System.Collections;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The factory members of the scheduler: its inner control, view repository, options and blocks.</summary>
    public partial class ASPxScheduler {
        ASPxSchedulerOptionsToolTips optionsToolTips;
        SchedulerOptionsViewBase optionsView;
        ASPxSchedulerOptionsMenu optionsMenu;
        SettingsLoadingPanel optionsLoadingPanel;
        protected virtual StylesBase CreateStyles() { return new ASPxSchedulerStyles(this); }
        protected virtual Services.Internal.ISchedulerRenderService CreateRenderService() { return new Services.Internal.ASPxSchedulerRenderService(this); }
        internal Services.Internal.ISchedulerRenderService CreateRenderServiceInternal() { return CreateRenderService(); }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel(); }
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected internal virtual ASPxInnerSchedulerControl CreateInnerControl() { return new ASPxInnerSchedulerControl(this); }
        protected virtual SchedulerViewRepositoryBase CreateViewRepository() { return new SchedulerViewRepository(); }
        protected internal virtual ASPxSchedulerOptionsForms CreateOptionsForms() { return new ASPxSchedulerOptionsForms(this); }
        protected internal virtual ASPxSchedulerOptionsToolTips CreateOptionsToolTips() { return new ASPxSchedulerOptionsToolTips(); }
        protected virtual SchedulerOptionsViewBase CreateOptionsView() { return new ASPxSchedulerOptionsView(); }
        public ASPxSchedulerOptionsToolTips OptionsToolTips { get { return optionsToolTips ?? (optionsToolTips = CreateOptionsToolTips()); } }
        public SchedulerOptionsViewBase OptionsView { get { return optionsView ?? (optionsView = CreateOptionsView()); } }
        public SchedulerOptionsCustomization OptionsCustomization { get { return InnerControl.OptionsCustomization; } }
        public ASPxSchedulerOptionsMenu OptionsMenu { get { return optionsMenu ?? (optionsMenu = new ASPxSchedulerOptionsMenu()); } }
        public SettingsLoadingPanel OptionsLoadingPanel { get { return optionsLoadingPanel ?? (optionsLoadingPanel = new SettingsLoadingPanel(this)); } }
        /// <summary>The dialogs are built from view models (the layout builder's dialogs), not from user controls.</summary>
        protected internal virtual bool ViewModelDialogsAllowed() { return false; }
        protected internal virtual bool AllowCustomFieldsAutoUpdating { get { return false; } }
        protected internal virtual bool IsClientRenderEnabled() { return EnableClientRender; }
        protected internal virtual bool CanClientRenderForView(SchedulerViewType viewType) { return IsClientRenderForViewsEnabled() && viewType != SchedulerViewType.Agenda; }
        protected internal virtual AppointmentSelectionAppearanceMode GetAppointmentSelectionAppearanceMode() { return AppointmentSelectionAppearanceMode.Auto; }
        protected virtual Rendering.SchedulerLayoutBuilder CreateLayoutBuilder() { return new Rendering.SchedulerLayoutBuilder(this); }
        /// <summary>Today in the client's time zone.</summary>
        protected internal DateTime GetClientTodayDate() { return TimeZoneHelper.ToClientTime(DateTime.Now).Date; }
        /// <summary>A calendar that navigates this scheduler shows its start date.</summary>
        protected internal virtual void AssignDataSettings(ASPxCalendar calendar) {
            calendar.VisibleDate = Start;
        }
        /// <summary>The css rules the scheduler extracts from its entity styles (none but what the derived controls add).</summary>
        protected internal virtual Hashtable CreateExtractedCssRules() { return new Hashtable(); }
        protected virtual bool NeedCellStylesJson() { return false; }
        protected virtual bool NeedHeaderStylesJson() { return false; }
        /// <summary>
        /// Empty in this stub, so the call from each menu block does nothing and no handler sees
        /// the menu; the real ASPxScheduler raises its PopupMenuShowing event here, where a page
        /// can change the menu's items.
        /// </summary>
        protected internal virtual void RaisePopupMenuShowing(ASPxPopupMenu menu) { }
        /// <summary>Raised for each time cell as it is rendered, so the page can change its table cell.</summary>
        public event EventHandler<ASPxSchedulerHtmlTimeCellPreparedEventArgs> HtmlTimeCellPrepared;
        protected internal bool HasHtmlTimeCellPreparedHandler() { return HtmlTimeCellPrepared != null; }
        protected internal void RaiseHtmlTimeCellPrepared(TableCell cell, IWebTimeCell timeCell, SchedulerViewBase view) {
            EventHandler<ASPxSchedulerHtmlTimeCellPreparedEventArgs> handler = HtmlTimeCellPrepared;
            if(handler != null) handler(this, new ASPxSchedulerHtmlTimeCellPreparedEventArgs(cell, timeCell, view));
        }
        /// <summary>What every callback answers: the active view, its start and the open form.</summary>
        protected virtual void ProcessCallback(Hashtable result) {
            result["activeView"] = ActiveViewType.ToString();
            result["start"] = SchedulerWebUtils.ToJavaScriptDate(Start);
            result["form"] = ActiveFormType.ToString();
        }
        protected internal virtual ViewSelectorBlock CreateViewSelectorBlock() { return new ViewSelectorBlock(this); }
        protected internal virtual ViewNavigatorBlock CreateViewNavigatorBlock() { return new ViewNavigatorBlock(this); }
        protected internal virtual ViewVisibleIntervalBlock CreateViewVisibleIntervalBlock() { return new ViewVisibleIntervalBlock(this); }
        protected internal virtual MenuControlBlockBase CreateAppointmentMenuBlock() { return new AppointmentMenuBlock(this); }
        protected internal virtual MenuControlBlockBase CreateViewMenuBlock() { return new ViewMenuBlock(this); }
        protected internal virtual CommonControlsBlock CreateCommonControlsBlock() { return new CommonControlsBlock(this); }
        protected internal virtual FormBlock CreateFormBlock() { return new FormBlock(this); }
        protected internal virtual InplaceEditorFormBlock CreateInplaceEditorFormBlock() { return new InplaceEditorFormBlock(this); }
        protected internal virtual MessageBoxBlock CreateMessageBoxBlock() { return new MessageBoxBlock(this); }
        protected internal virtual NavigationButtonsBlock CreateNavigationButtonsBlock() { return new NavigationButtonsBlock(this); }
        protected internal virtual ResourceNavigatorBlock CreateResourceNavigatorBlock() { return new ResourceNavigatorBlock(this); }
        protected internal virtual SchedulerStatusInfoManagerBlock CreateStatusInfoManagerBlock() { return new SchedulerStatusInfoManagerBlock(this); }
        protected internal virtual ToolTipControlBlock CreateToolTipControlBlock() { return new ToolTipControlBlock(this); }
        protected internal virtual ASPxSchedulerContainerControl CreateContainerControl() { return new ASPxSchedulerContainerControl(this); }
    }
    public class ASPxSchedulerHtmlTimeCellPreparedEventArgs : EventArgs {
        public ASPxSchedulerHtmlTimeCellPreparedEventArgs(TableCell cell, IWebTimeCell timeCell, SchedulerViewBase view) { Cell = cell; TimeCell = timeCell; View = view; }
        public TableCell Cell { get; private set; }
        public IWebTimeCell TimeCell { get; private set; }
        public SchedulerViewBase View { get; private set; }
    }
    /// <summary>The block that holds the day views' appointment controls.</summary>
    public class DayViewAppointmentsBlockBuilder : AppointmentsBlock {
        public DayViewAppointmentsBlockBuilder(ASPxScheduler control) : base(control) { }
    }
    /// <summary>Renders the day views: a header table (dates, all-day area) over a scrolled body table (time cells); the css classes are
    /// the prefix and each part's suffix.</summary>
    public class DayViewWebRenderer : WebViewRenderer {
        public DayViewWebRenderer(DayView view, Rendering.ISchedulerWebViewInfoBase viewInfo) : base(view, viewInfo) { }
        public new DayView View { get { return (DayView)base.View; } }
        protected virtual string HeaderTableClassName { get { return "-dayViewHeaderTable"; } }
        protected virtual string HeaderContainerClassName { get { return "-dayViewHeaderContainer"; } }
        protected virtual string AllDayAreaScrollContainerClassName { get { return "-allDayAreaScrollContainer"; } }
        protected virtual string ContentScrollContainerClassName { get { return "-contentScrollContainer"; } }
        protected virtual string ContentScrollContentClassName { get { return "-contentScrollContent"; } }
        protected virtual string ScrollBodyTableClassName { get { return "-scrollBodyTable"; } }
        protected virtual string ViewClassName { get { return "-dayView"; } }
        protected virtual string GetCssClassPrefix() { return "dxsc"; }
        protected virtual Table CreateTableElement() { return new Table(); }
        protected virtual Table CreateMainTable() { Table table = CreateTableElement(); table.CssClass = GetCssClassPrefix() + ViewClassName; return table; }
        /// <summary>Gives the header row the body row's cell widths (nothing to do in a plain table).</summary>
        protected virtual void PrepareSyncCells(Table headerTable, Table bodyTable, int slaveRowIndex, int masterRowIndex) { }
        protected virtual void SetScrollContentWidthIfNeeded(WebControl scrollContent) { }
        protected internal virtual void ApplySlaveRowScrollbarCellStyles(TableRow slaveRow) { }
        /// <summary>The main table: a header table row over a body table row.</summary>
        protected override Table CreateViewTable() {
            Table main = CreateMainTable();
            Table header = CreateTableElement();
            header.CssClass = GetCssClassPrefix() + HeaderTableClassName;
            Table body = CreateTableElement();
            body.CssClass = GetCssClassPrefix() + ScrollBodyTableClassName;
            foreach(Table part in new[] { header, body }) {
                TableRow row = new TableRow();
                TableCell cell = new TableCell();
                cell.Controls.Add(part);
                row.Cells.Add(cell);
                main.Rows.Add(row);
            }
            PrepareSyncCells(header, body, 0, 0);
            return main;
        }
    }
    /// <summary>Which of the scheduler's context menus are shown.</summary>
    public class ASPxSchedulerOptionsMenu {
        public bool EnableMenus { get; set; } = true;
    }
    /// <summary>The scheduler's repository of views (day, week, month ...).</summary>
    public abstract class SchedulerViewRepositoryBase {
        protected internal virtual void CreateViews(InnerSchedulerControl control) { }
    }
    /// <summary>A control that works beside a scheduler (navigator, visible interval, status): an outer part and its content.</summary>
    public class ASPxSchedulerRelatedControlBase : ASPxInternalWebControl {
        public ASPxScheduler SchedulerControl { get; set; }
        readonly DisabledStyle disabledStyle = new DisabledStyle();
        /// <summary>The look of the control when disabled.</summary>
        public virtual DisabledStyle DisabledStyle { get { return disabledStyle; } }
        /// <summary>The images and styles the control falls back to (its scheduler's, when the scheduler sets them).</summary>
        public ImagesBase ParentImages { get; set; }
        public StylesBase ParentStyles { get; set; }
        protected internal virtual Control ContentContainer { get { return this; } }
        protected internal virtual void CreateOuterControlHierarchy() { }
        protected internal virtual void PrepareOuterControlHierarchy() { }
        protected internal virtual void CreateControlContentHierarchy() { }
        protected internal virtual void PrepareControlContentHierarchy() { }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() { CreateOuterControlHierarchy(); CreateControlContentHierarchy(); }
        protected override void PrepareControlHierarchy() { PrepareOuterControlHierarchy(); PrepareControlContentHierarchy(); }
    }
    public class ViewNavigatorImages : ImagesBase {
        public ViewNavigatorImages(ISkinOwner owner) : base(owner) { }
    }
    public class ViewNavigatorStyles : StylesBase {
        public ViewNavigatorStyles(ISkinOwner owner) : base(owner) { }
    }
    /// <summary>Moves the scheduler back, to today or forward by its view's interval, or to a date picked in a calendar.</summary>
    public class ASPxViewNavigator : ASPxSchedulerRelatedControlBase {
        public ASPxViewNavigator() {
            Images = new ViewNavigatorImages(this);
            Styles = new ViewNavigatorStyles(this);
        }
        public ViewNavigatorImages Images { get; private set; }
        public ViewNavigatorStyles Styles { get; private set; }
        public ViewNavigatorButtonItem GotoDateButtonItem { get; private set; }
        public ASPxCalendar GotoDateCalendar { get; private set; }
        public WebControl CalendarPopupDiv { get; private set; }
        protected override void ClearControlFields() { GotoDateButtonItem = null; GotoDateCalendar = null; CalendarPopupDiv = null; }
        protected internal override void CreateControlContentHierarchy() {
            foreach(string name in new[] { "Backward", "Today", "Forward" })
                ContentContainer.Controls.Add(new ViewNavigatorButtonItem(name));
            GotoDateButtonItem = new ViewNavigatorButtonItem("GotoDate");
            ContentContainer.Controls.Add(GotoDateButtonItem);
            CalendarPopupDiv = new WebControl(HtmlTextWriterTag.Div) { ID = "popupDiv" };
            GotoDateCalendar = new ASPxCalendar { ID = "calendar" };
            CalendarPopupDiv.Controls.Add(GotoDateCalendar);
            ContentContainer.Controls.Add(CalendarPopupDiv);
        }
        protected internal override void PrepareControlContentHierarchy() {
            if(SchedulerControl != null && GotoDateCalendar != null) SchedulerControl.AssignDataSettings(GotoDateCalendar);
        }
        protected override string GetClientObjectClassName() { return "ASPxClientViewNavigator"; }
    }
    /// <summary>The visible interval of the scheduler's active view, as text.</summary>
    public class ASPxViewVisibleInterval : ASPxSchedulerRelatedControlBase {
        public ASPxViewVisibleInterval() { OptionsAdaptivity = new ASPxSchedulerOptionsAdaptivity(); }
        public ASPxSchedulerOptionsAdaptivity OptionsAdaptivity { get; private set; }
        public string GetIntervalText() {
            if(SchedulerControl == null) return string.Empty;
            TimeInterval interval = SchedulerControl.ActiveView.GetVisibleInterval(SchedulerControl.Start);
            DateTime last = interval.End.AddTicks(-1);
            return interval.Start.Date == last.Date ? interval.Start.ToLongDateString() : interval.Start.ToShortDateString() + " - " + last.ToShortDateString();
        }
        protected internal override void CreateControlContentHierarchy() { ContentContainer.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(GetIntervalText()))); }
        protected override string GetClientObjectClassName() { return "ASPxClientViewVisibleInterval"; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>A button of the view navigator, named after its command.</summary>
    public class ViewNavigatorButtonItem : WebControl {
        public ViewNavigatorButtonItem(string name) : base(HtmlTextWriterTag.Span) { Name = name; ID = name; }
        public string Name { get; private set; }
        protected override void RenderContents(HtmlTextWriter writer) { writer.WriteEncodedText(Name); }
    }
    /// <summary>The scheduler behind the web control, as the web control makes it.</summary>
    public class ASPxInnerSchedulerControl : InnerSchedulerControl {
        public ASPxInnerSchedulerControl(ASPxScheduler owner) : base(owner) { }
    }
    /// <summary>Lays the active view out as a table: a header row with its days, then one row of day cells per resource.</summary>
    public class SchedulerContainerRenderer {
        public SchedulerContainerRenderer(ASPxScheduler owner) { Owner = owner; }
        public ASPxScheduler Owner { get; private set; }
        public Table WebTable { get; private set; }
        /// <summary>
        /// This stub lays every view out as one row of day cells per resource with no time rows,
        /// unlike the real scheduler, whose day views show one cell per time slot.
        /// </summary>
        public Table CreateTable() {
            WebTable = new Table { CssClass = "dxsc-view-table" };
            SchedulerViewBase view = Owner.ActiveView;
            TimeInterval interval = view.GetVisibleInterval(Owner.Start);
            TableRow header = new TableRow();
            header.Cells.Add(new TableHeaderCell());
            for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1))
                header.Cells.Add(new TableHeaderCell { Text = day.ToShortDateString() });
            WebTable.Rows.Add(header);
            ResourceBaseCollection resources = view.VisibleResources;
            if(resources.Count == 0) resources = new ResourceBaseCollection { ResourceBase.Empty };
            foreach(Resource resource in resources) {
                TableRow row = new TableRow();
                row.Cells.Add(new TableHeaderCell { Text = resource == ResourceBase.Empty ? string.Empty : System.Web.HttpUtility.HtmlEncode(resource.Caption) });
                for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1))
                    row.Cells.Add(new TableCell());
                WebTable.Rows.Add(row);
            }
            return WebTable;
        }
    }
    /// <summary>The scheduler's main area: the active view's table, its more buttons and (in the day views) the time marker.</summary>
    public class ASPxSchedulerContainerControl : ASPxInternalWebControl {
        public ASPxSchedulerContainerControl(ASPxScheduler owner) { Owner = owner; ID = "containerBlock"; }
        public ASPxScheduler Owner { get; private set; }
        public WebControl ContentControl { get; private set; }
        public SchedulerContainerRenderer Renderer { get; private set; }
        protected WebControl TimeMarkerDiv { get; set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void ClearControlFields() { ContentControl = null; Renderer = null; TimeMarkerDiv = null; }
        protected virtual string GetContentTableCssClassName() { return "dxsc-view-container dxsc-" + Owner.ActiveView.Type.ToString().ToLowerInvariant() + "-view"; }
        protected virtual void PrepareContentControl() { ContentControl.Style[HtmlTextWriterStyle.Position] = "relative"; }
        protected override void CreateControlHierarchy() {
            ContentControl = new WebControl(HtmlTextWriterTag.Div) { ID = "content" };
            Controls.Add(ContentControl);
            CreateContainerControlHierarchyCore(ContentControl);
        }
        protected internal virtual void CreateContainerControlHierarchyCore(Control parent) {
            Renderer = new SchedulerContainerRenderer(Owner);
            parent.Controls.Add(Renderer.CreateTable());
            DayView dayView = Owner.ActiveView as DayView;
            if(dayView != null) {
                parent.Controls.Add(CreateDayViewMoreButtonControl(dayView));
                CreateTimeMarker(parent);
            }
            else
                parent.Controls.Add(CreateMoreButtonControl());
        }
        protected virtual WebControl CreateDayViewMoreButtonControl(DayView dayView) { return new ASPxSchedulerDayViewMoreButtonsControl(Owner, dayView); }
        protected virtual WebControl CreateMoreButtonControl() { return new ASPxSchedulerMoreButtonControl(Owner); }
        protected virtual void CreateTimeMarker(Control parent) {
            TimeMarkerDiv = new WebControl(HtmlTextWriterTag.Div) { ID = "timeMarkerDiv" };
            parent.Controls.Add(TimeMarkerDiv);
        }
        protected virtual void PrepareTimeMarker() {
            if(TimeMarkerDiv == null) return;
            StylesHelper.Create(Owner.ActiveView, Owner.ViewInfo, Owner.Styles).GetTimeMarkerLineStyle().AssignToControl(TimeMarkerDiv);
        }
        protected override void PrepareControlHierarchy() {
            if(ContentControl == null) return;
            ContentControl.CssClass = GetContentTableCssClassName();
            PrepareContentControl();
            PrepareTimeMarker();
        }
    }
    /// <summary>The button that shows the appointments a cell cannot hold (the month and timeline views).</summary>
    public class ASPxSchedulerMoreButtonControl : ASPxInternalWebControl {
        public ASPxSchedulerMoreButtonControl(ASPxScheduler schedulerControl) { SchedulerControl = schedulerControl; }
        public ASPxScheduler SchedulerControl { get; private set; }
        protected WebControl MainDiv { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected virtual WebControl CreateButtonControl() { return new WebControl(HtmlTextWriterTag.A); }
        protected override void ClearControlFields() { MainDiv = null; }
        protected override void CreateControlHierarchy() {
            MainDiv = new WebControl(HtmlTextWriterTag.Div);
            MainDiv.Controls.Add(CreateButtonControl());
            Controls.Add(MainDiv);
        }
        protected override void PrepareControlHierarchy() {
            MainDiv.ID = "moreButton";
            StylesHelper.Create(SchedulerControl.ActiveView, SchedulerControl.ViewInfo, SchedulerControl.Styles).GetMoreButtonStyle().AssignToControl(MainDiv);
        }
    }
    /// <summary>The day view's buttons at the top and the bottom of its time cells, for appointments scrolled out of sight.</summary>
    public class ASPxSchedulerDayViewMoreButtonsControl : ASPxInternalWebControl {
        ASPxButton topButton, bottomButton;
        public ASPxSchedulerDayViewMoreButtonsControl(ASPxScheduler schedulerControl, DayView view) { SchedulerControl = schedulerControl; View = view; }
        public ASPxScheduler SchedulerControl { get; private set; }
        public DayView View { get; private set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected virtual ASPxButton CreateButtonControl() { return new ASPxButton(); }
        protected override void ClearControlFields() { topButton = null; bottomButton = null; }
        protected override void CreateControlHierarchy() {
            topButton = CreateButtonControl();
            topButton.ID = "topMoreButton";
            bottomButton = CreateButtonControl();
            bottomButton.ID = "bottomMoreButton";
            Controls.Add(topButton);
            Controls.Add(bottomButton);
        }
        protected virtual void PrepareTopButtonControl(ASPxButton button, DayViewStyles styles) { styles.GetTopMoreButtonStyle().AssignToControl(button); }
        protected virtual void PrepareBottomButtonControl(ASPxButton button, DayViewStyles styles) { styles.GetBottomMoreButtonStyle().AssignToControl(button); }
        protected override void PrepareControlHierarchy() {
            if(topButton == null) return;
            PrepareTopButtonControl(topButton, View.Styles);
            PrepareBottomButtonControl(bottomButton, View.Styles);
        }
    }
    public class CommonControlsBlock : ASPxSchedulerControlBlock {
        WebControl selectionDiv;
        public CommonControlsBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "commonControlsBlock"; } }
        /// <summary>The div that marks the selected cells on the client.</summary>
        public WebControl SelectionDiv { get { return selectionDiv ?? (selectionDiv = new WebControl(HtmlTextWriterTag.Div) { ID = "selectionDiv" }); } }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            ContentControl.Controls.Add(SelectionDiv);
            parent.Controls.Add(ContentControl);
        }
        protected internal override void PrepareControlHierarchyCore() { SetInlineStylesToInnerControls(); }
        protected virtual void SetInlineStylesToInnerControls() {
            SelectionDiv.Style[HtmlTextWriterStyle.Position] = "absolute";
            SelectionDiv.Style[HtmlTextWriterStyle.Display] = "none";
        }
    }
    /// <summary>The scheduler's open form (appointment, go to date, reminders ...) in its popup.</summary>
    public class FormBlock : ASPxSchedulerControlBlock {
        public FormBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "formBlock"; } }
        protected internal virtual ResponsiveFormRenderer GetViewModelDialogRenderer() {
            switch(Owner.ActiveFormType) {
                case SchedulerFormType.Appointment: return new AppointmentDialogRenderer(Owner);
                case SchedulerFormType.GotoDate: return new GotoDateDialogRenderer(Owner);
                case SchedulerFormType.RecurrentAppointmentDelete: return new RecurrentAppointmentDeleteDialogRenderer(Owner);
                case SchedulerFormType.RecurrentAppointmentEdit: return new RecurrentAppointmentEditDialogRenderer(Owner);
                case SchedulerFormType.Reminder: return new RemindersDialogRenderer(Owner);
                default: return null;
            }
        }
        /// <summary>The renderer of a form that has no view-model dialog (none here).</summary>
        protected virtual FormRendererBase CreateFormRenderer(SchedulerFormType type) { return null; }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            if(Owner.ActiveFormType == SchedulerFormType.None) return;
            FormRendererBase renderer = (Owner.ActiveFormType == SchedulerFormType.AppointmentInplace ? null : GetViewModelDialogRenderer()) ?? CreateFormRenderer(Owner.ActiveFormType);
            if(renderer == null) return;
            renderer.RenderForm(ContentControl);
            parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>The in-place editor of a new appointment: a form block that shows only that form.</summary>
    public class InplaceEditorFormBlock : FormBlock {
        public InplaceEditorFormBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "inplaceEditorFormBlock"; } }
        protected internal override ResponsiveFormRenderer GetViewModelDialogRenderer() { return null; }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            // Through the base block, the in-place form gets no view-model renderer, and this
            // stub's CreateFormRenderer returns null. So nothing is rendered unless a derived
            // block overrides CreateFormRenderer, whereas the real scheduler renders its built-in
            // in-place editor for this form type.
            if(Owner.ActiveFormType == SchedulerFormType.AppointmentInplace) base.CreateControlHierarchyCore(parent);
        }
    }
    /// <summary>The popup in which the scheduler asks the user to confirm (delete an appointment ...).</summary>
    public class MessageBoxBlock : ASPxSchedulerControlBlock {
        public MessageBoxBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "messageBoxBlock"; } }
        public ASPxPopupControl MessageBoxPopup { get; private set; }
        protected virtual ASPxPopupControl CreateMessageBoxPopupControl() { return new ASPxPopupControl(Owner); }
        protected virtual Control CreateMessageBoxControl() { return new WebControl(HtmlTextWriterTag.Div) { ID = "messageBox" }; }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            MessageBoxPopup = CreateMessageBoxPopupControl();
            MessageBoxPopup.ID = "messageBoxPopup";
            MessageBoxPopup.Modal = true;
            MessageBoxPopup.Controls.Add(CreateMessageBoxControl());
            ContentControl.Controls.Add(MessageBoxPopup);
            parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>A button beside a view that moves the scheduler to the nearest appointment before or after its interval.</summary>
    public abstract class ASPxSchedulerNavigationButton : ASPxInternalWebControl {
        protected ASPxSchedulerNavigationButton(ASPxScheduler control, TimeInterval interval, Resource resource) { Control = control; Interval = interval; Resource = resource; }
        public ASPxScheduler Control { get; private set; }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        protected string InnerId { get { return (ID ?? GetType().Name) + "_nb"; } }
        protected abstract bool IsForward { get; }
        public string Text { get { return IsForward ? "Next Appointment" : "Previous Appointment"; } }
        public override string ToolTip { get { return Text; } set { } }
        bool Fits(Appointment apt) {
            bool ofResource = Resource == null || Resource == ResourceBase.Empty || Equals(apt.ResourceId, Resource.Id);
            return ofResource && (IsForward ? apt.Start >= Interval.End : apt.End <= Interval.Start);
        }
        /// <summary>Whether an appointment of the button's resource lies on its side of the interval.</summary>
        protected bool IsButtonEnabled {
            get {
                if(Control == null) return false;
                foreach(Appointment apt in Control.Storage.Appointments.Items)
                    if(Fits(apt)) return true;
                return false;
            }
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        /// <summary>The button's text; a disabled button is marked so.</summary>
        protected override void CreateControlHierarchy() {
            WebControl button = new WebControl(HtmlTextWriterTag.A) { ID = InnerId };
            button.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(Text)));
            if(!IsButtonEnabled) button.CssClass = "dxsc-disabled";
            Controls.Add(button);
        }
    }
    public class ASPxSchedulerForwardNavigationButton : ASPxSchedulerNavigationButton {
        public ASPxSchedulerForwardNavigationButton(ASPxScheduler control, TimeInterval interval, Resource resource) : base(control, interval, resource) { }
        protected override bool IsForward { get { return true; } }
    }
    public class ASPxSchedulerBackwardNavigationButton : ASPxSchedulerNavigationButton {
        public ASPxSchedulerBackwardNavigationButton(ASPxScheduler control, TimeInterval interval, Resource resource) : base(control, interval, resource) { }
        protected override bool IsForward { get { return false; } }
    }
    /// <summary>A backward and a forward navigation button for each resource of the active view.</summary>
    public class NavigationButtonsBlock : ASPxSchedulerControlBlock {
        public NavigationButtonsBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "navButtonsBlock"; } }
        public override ASPxSchedulerChangeAction RenderActions { get { return ASPxSchedulerChangeAction.RenderNavigationButtons; } }
        protected virtual ASPxSchedulerForwardNavigationButton CreateForwarNavigationButton(TimeInterval interval, Resource resource) { return new ASPxSchedulerForwardNavigationButton(Owner, interval, resource); }
        protected virtual ASPxSchedulerBackwardNavigationButton CreateBackwardNavigationButton(TimeInterval interval, Resource resource) { return new ASPxSchedulerBackwardNavigationButton(Owner, interval, resource); }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            TimeInterval interval = Owner.ActiveView.GetVisibleInterval(Owner.Start);
            ResourceBaseCollection resources = Owner.ActiveView.VisibleResources;
            if(resources.Count == 0) resources = new ResourceBaseCollection { ResourceBase.Empty };
            int index = 0;
            foreach(Resource resource in resources) {
                ASPxSchedulerBackwardNavigationButton backward = CreateBackwardNavigationButton(interval, resource);
                backward.ID = "prev" + index;
                ASPxSchedulerForwardNavigationButton forward = CreateForwarNavigationButton(interval, resource);
                forward.ID = "next" + index++;
                ContentControl.Controls.Add(backward);
                ContentControl.Controls.Add(forward);
            }
            parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>Hosts the view navigator of the scheduler.</summary>
    public class ViewNavigatorBlock : ASPxSchedulerControlBlock {
        public ViewNavigatorBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "viewNavigatorBlock"; } }
        protected internal ASPxViewNavigator ViewNavigator { get; private set; }
        protected virtual ASPxViewNavigator CreateViewNavigator() { return new ASPxViewNavigator(); }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            ViewNavigator = CreateViewNavigator();
            ViewNavigator.SchedulerControl = Owner;
            ViewNavigator.ID = "viewNavigator";
            if(IsBlockVisible) { ContentControl.Controls.Add(ViewNavigator); parent.Controls.Add(ContentControl); }
        }
    }
    /// <summary>Hosts the control that shows the active view's interval.</summary>
    public class ViewVisibleIntervalBlock : ASPxSchedulerControlBlock {
        public ViewVisibleIntervalBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "viewVisibleIntervalBlock"; } }
        protected internal ASPxViewVisibleInterval IntervalControl { get; private set; }
        protected virtual ASPxViewVisibleInterval CreateViewVisibleInterval() { return new ASPxViewVisibleInterval(); }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            IntervalControl = CreateViewVisibleInterval();
            IntervalControl.SchedulerControl = Owner;
            IntervalControl.ID = "viewVisibleInterval";
            if(IsBlockVisible) { ContentControl.Controls.Add(IntervalControl); parent.Controls.Add(ContentControl); }
        }
    }
    /// <summary>The buttons that switch the scheduler's view, one per enabled view.</summary>
    public class ViewSelectorBlock : ASPxSchedulerControlBlock {
        public ViewSelectorBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "viewSelectorBlock"; } }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            for(int i = 0; i < Owner.Views.Count; i++) {
                SchedulerViewBase view = Owner.Views[i];
                if(!view.Enabled) continue;
                WebControl button = new WebControl(HtmlTextWriterTag.Span) { ID = view.Type.ToString() };
                button.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(view.ShortDisplayName)));
                button.Attributes["data-view"] = view.Type.ToString();
                if(view.Type == Owner.ActiveViewType) button.CssClass = "dxsc-active";
                ContentControl.Controls.Add(button);
            }
            if(IsBlockVisible) parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>A block holding one of the scheduler's popup menus.</summary>
    public abstract class MenuControlBlockBase : ASPxSchedulerControlBlock {
        protected MenuControlBlockBase(ASPxScheduler owner) : base(owner) { }
        public ASPxPopupMenu Menu { get; private set; }
        protected abstract string MenuId { get; }
        protected abstract void FillMenu(ASPxPopupMenu menu);
        protected virtual ASPxPopupMenu CreatePopupMenu() { return new ASPxPopupMenu(); }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            Menu = CreatePopupMenu();
            Menu.ID = MenuId;
            FillMenu(Menu);
            Owner.RaisePopupMenuShowing(Menu);
            ContentControl.Controls.Add(Menu);
            parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>The menu over an empty cell: one item per enabled view, and "Go to Today".</summary>
    public class ViewMenuBlock : MenuControlBlockBase {
        public ViewMenuBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "viewMenuBlock"; } }
        protected override string MenuId { get { return "viewMenu"; } }
        protected override void FillMenu(ASPxPopupMenu menu) {
            for(int i = 0; i < Owner.Views.Count; i++)
                if(Owner.Views[i].Enabled) menu.Items.Add(new MenuItem(Owner.Views[i].Type.ToString(), "SwitchTo" + Owner.Views[i].Type));
            // This stub's view menu holds only the view switches and Go to Today; the real
            // scheduler's menu over a cell also offers items such as New Appointment, New
            // Recurring Appointment and Go to Date.
            menu.Items.Add(new MenuItem("Go to Today", "GotoToday"));
        }
    }
    /// <summary>The menu over an appointment: open and delete.</summary>
    public class AppointmentMenuBlock : MenuControlBlockBase {
        public AppointmentMenuBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "aptMenuBlock"; } }
        protected override string MenuId { get { return "aptMenu"; } }
        protected override void FillMenu(ASPxPopupMenu menu) {
            // This stub's appointment menu holds only Open and Delete; the real scheduler's menu
            // over an appointment also has items such as Edit Series, Show Time As and Label As.
            menu.Items.Add(new MenuItem("Open", "OpenAppointment"));
            menu.Items.Add(new MenuItem("Delete", "DeleteAppointment"));
        }
    }
    /// <summary>Hosts the scheduler's status messages.</summary>
    public class SchedulerStatusInfoManagerBlock : ASPxSchedulerControlBlock {
        public SchedulerStatusInfoManagerBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "statusInfoManagerBlock"; } }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            ContentControl.Controls.Add(new ASPxSchedulerStatusInfo { ID = "statusInfo", MasterControl = Owner });
            parent.Controls.Add(ContentControl);
        }
    }
    /// <summary>Hosts the scheduler's three tool tips (appointment, dragged appointment, selection).</summary>
    public class ToolTipControlBlock : ASPxSchedulerControlBlock {
        public ToolTipControlBlock(ASPxScheduler owner) : base(owner) { }
        public override string ContentControlID { get { return "toolTipBlock"; } }
        protected virtual ASPxSchedulerAppointmentDragToolTipControl CreateSchedulerAppointmentDragToolTipControl() { return new ASPxSchedulerAppointmentDragToolTipControl(); }
        protected virtual ASPxSchedulerAppointmentToolTipControl CreateSchedulerAppointmentToolTipControl() { return new ASPxSchedulerAppointmentToolTipControl(); }
        protected virtual ASPxSchedulerSelectionToolTtipControl CreateSchedulerSelectionToolTtipControl() { return new ASPxSchedulerSelectionToolTtipControl(); }
        protected internal override void CreateControlHierarchyCore(Control parent) {
            foreach(object toolTip in new object[] { CreateSchedulerAppointmentToolTipControl(), CreateSchedulerAppointmentDragToolTipControl(), CreateSchedulerSelectionToolTtipControl() }) {
                Control control = toolTip as Control;
                if(control != null) ContentControl.Controls.Add(control);
            }
            parent.Controls.Add(ContentControl);
        }
    }
}
