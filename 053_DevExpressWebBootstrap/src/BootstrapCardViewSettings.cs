/*
 * Bootstrap-specific versions of the card view's settings groups: texts, general settings,
 * behavior, editing, command buttons and search-panel command buttons. Most members re-declare an
 * inherited property with `new` and only forward get and set to the base, so the value still lives
 * in the base settings object. Re-declaring them lets each carry attributes that hide it from
 * IntelliSense, the property grid and designer serialization. The editing group adds a stored
 * column span checked against 1..12, and it always reports form layout as in use. The
 * command-button groups map icon and CSS class strings onto the inherited image and style objects,
 * and the search-panel subclass makes Button the fixed default render mode.
 */
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Text settings for the Bootstrap card view. Nothing is added here; each member only hides an
    /// inherited caption string from design-time tools.
    /// </summary>
    public class BootstrapCardViewTextSettings : ASPxCardViewTextSettings {
        /// <summary>
        /// The grid is handed to the base, which keeps the owner and holds every text value
        /// forwarded below.
        /// </summary>
        public BootstrapCardViewTextSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// Every hidden member has the same three attributes. EditorBrowsable(Never) drops it from
        /// IntelliSense, Browsable(false) removes it from the property grid, and Hidden keeps the
        /// designer from writing it to markup. Code can still read and set it because both
        /// accessors forward to base.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuClearFilter { get { return base.ContextMenuClearFilter; } set { base.ContextMenuClearFilter = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuClearGrouping { get { return base.ContextMenuClearGrouping; } set { base.ContextMenuClearGrouping = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuClearSorting { get { return base.ContextMenuClearSorting; } set { base.ContextMenuClearSorting = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuCollapseDetailRow { get { return base.ContextMenuCollapseDetailRow; } set { base.ContextMenuCollapseDetailRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuCollapseRow { get { return base.ContextMenuCollapseRow; } set { base.ContextMenuCollapseRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuDeleteRow { get { return base.ContextMenuDeleteRow; } set { base.ContextMenuDeleteRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuEditRow { get { return base.ContextMenuEditRow; } set { base.ContextMenuEditRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuExpandDetailRow { get { return base.ContextMenuExpandDetailRow; } set { base.ContextMenuExpandDetailRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuExpandRow { get { return base.ContextMenuExpandRow; } set { base.ContextMenuExpandRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuFullCollapse { get { return base.ContextMenuFullCollapse; } set { base.ContextMenuFullCollapse = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuFullExpand { get { return base.ContextMenuFullExpand; } set { base.ContextMenuFullExpand = value; } }
        /// <summary>
        /// Grouping and group-summary captions are hidden in the same way. A value assigned in code
        /// still reaches the base object, so whatever the base does with it is unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuGroupByColumn { get { return base.ContextMenuGroupByColumn; } set { base.ContextMenuGroupByColumn = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuGroupSummary { get { return base.ContextMenuGroupSummary; } set { base.ContextMenuGroupSummary = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuHideColumn { get { return base.ContextMenuHideColumn; } set { base.ContextMenuHideColumn = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuNewRow { get { return base.ContextMenuNewRow; } set { base.ContextMenuNewRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuRefresh { get { return base.ContextMenuRefresh; } set { base.ContextMenuRefresh = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowColumn { get { return base.ContextMenuShowColumn; } set { base.ContextMenuShowColumn = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowCustomizationWindow { get { return base.ContextMenuShowCustomizationWindow; } set { base.ContextMenuShowCustomizationWindow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowFilterEditor { get { return base.ContextMenuShowFilterEditor; } set { base.ContextMenuShowFilterEditor = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowFilterRow { get { return base.ContextMenuShowFilterRow; } set { base.ContextMenuShowFilterRow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowFilterRowMenu { get { return base.ContextMenuShowFilterRowMenu; } set { base.ContextMenuShowFilterRowMenu = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowFooter { get { return base.ContextMenuShowFooter; } set { base.ContextMenuShowFooter = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowGroupPanel { get { return base.ContextMenuShowGroupPanel; } set { base.ContextMenuShowGroupPanel = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuShowSearchPanel { get { return base.ContextMenuShowSearchPanel; } set { base.ContextMenuShowSearchPanel = value; } }
        /// <summary>
        /// The sort and summary captions come next. Each one is a plain pass-through, and none of
        /// them validates or transforms the string.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSortAscending { get { return base.ContextMenuSortAscending; } set { base.ContextMenuSortAscending = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSortDescending { get { return base.ContextMenuSortDescending; } set { base.ContextMenuSortDescending = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummaryAverage { get { return base.ContextMenuSummaryAverage; } set { base.ContextMenuSummaryAverage = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummaryCount { get { return base.ContextMenuSummaryCount; } set { base.ContextMenuSummaryCount = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummaryMax { get { return base.ContextMenuSummaryMax; } set { base.ContextMenuSummaryMax = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummaryMin { get { return base.ContextMenuSummaryMin; } set { base.ContextMenuSummaryMin = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummaryNone { get { return base.ContextMenuSummaryNone; } set { base.ContextMenuSummaryNone = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuSummarySum { get { return base.ContextMenuSummarySum; } set { base.ContextMenuSummarySum = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ContextMenuUngroupColumn { get { return base.ContextMenuUngroupColumn; } set { base.ContextMenuUngroupColumn = value; } }
        /// <summary>
        /// The customization window, filter bar and filter control popup captions follow the same
        /// forwarding pattern, so the stored value is identical whether it is set through this type
        /// or the base type.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string CustomizationWindowCaption { get { return base.CustomizationWindowCaption; } set { base.CustomizationWindowCaption = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string CustomizationWindowFooterText { get { return base.CustomizationWindowFooterText; } set { base.CustomizationWindowFooterText = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string FilterBarClear { get { return base.FilterBarClear; } set { base.FilterBarClear = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string FilterBarCreateFilter { get { return base.FilterBarCreateFilter; } set { base.FilterBarCreateFilter = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string FilterControlPopupCaption { get { return base.FilterControlPopupCaption; } set { base.FilterControlPopupCaption = value; } }
        /// <summary>
        /// The toolbar captions are the last hidden texts. Adding another hidden caption means
        /// copying this attribute set and forwarding both accessors to the base member of the same
        /// name.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ToolbarShowCustomizationWindow { get { return base.ToolbarShowCustomizationWindow; } set { base.ToolbarShowCustomizationWindow = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new string ToolbarShowFilterEditor { get { return base.ToolbarShowFilterEditor; } set { base.ToolbarShowFilterEditor = value; } }
    }
    /// <summary>
    /// General settings for the Bootstrap card view. Layout, scrolling and filter-bar options are
    /// hidden here, but their storage stays in ASPxCardViewSettings.
    /// </summary>
    public class BootstrapCardViewSettings : ASPxCardViewSettings {
        /// <summary>
        /// The owning grid goes to the base constructor. This class keeps no state of its own.
        /// </summary>
        public BootstrapCardViewSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// LayoutMode is hidden from design-time tools, yet an assignment in code is still passed
        /// to base.LayoutMode unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new Layout LayoutMode { get { return base.LayoutMode; } set { base.LayoutMode = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool EnableFilterControlPopupMenuScrolling { get { return base.EnableFilterControlPopupMenuScrolling; } set { base.EnableFilterControlPopupMenuScrolling = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new ScrollBarMode HorizontalScrollBarMode { get { return base.HorizontalScrollBarMode; } set { base.HorizontalScrollBarMode = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new GridViewStatusBarMode ShowFilterBar { get { return base.ShowFilterBar; } set { base.ShowFilterBar = value; } }
        /// <summary>
        /// The height is forwarded as-is. Any range check on it is whatever the base setter
        /// applies, because nothing is validated here.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new int VerticalScrollableHeight { get { return base.VerticalScrollableHeight; } set { base.VerticalScrollableHeight = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new ScrollBarMode VerticalScrollBarMode { get { return base.VerticalScrollBarMode; } set { base.VerticalScrollBarMode = value; } }
        /// <summary>
        /// The scroll bar style is hidden like the two scroll bar mode properties above, and it
        /// still stores through the base.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new GridViewVerticalScrollBarStyle VerticalScrollBarStyle { get { return base.VerticalScrollBarStyle; } set { base.VerticalScrollBarStyle = value; } }
    }
    /// <summary>
    /// Behavior settings for the Bootstrap card view. Only ellipsis and customization-window
    /// switches are hidden; everything else is inherited unchanged.
    /// </summary>
    public class BootstrapCardViewBehaviorSettings : ASPxCardViewBehaviorSettings {
        /// <summary>
        /// Like the other settings classes, it just passes the grid through to the base
        /// constructor.
        /// </summary>
        public BootstrapCardViewBehaviorSettings(ASPxCardView grid) : base(grid) { }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool AllowEllipsisInText { get { return base.AllowEllipsisInText; } set { base.AllowEllipsisInText = value; } }
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public new bool EnableCustomizationWindow { get { return base.EnableCustomizationWindow; } set { base.EnableCustomizationWindow = value; } }
    }
    /// <summary>
    /// Editing settings for the Bootstrap card view. They add a column span for the edit form and
    /// always report form layout as in use.
    /// </summary>
    public class BootstrapCardViewEditingSettings : ASPxCardViewEditingSettings {
        public BootstrapCardViewEditingSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// InnerProperty persistence with Content serialization makes the designer write the layout
        /// object's own members as nested markup instead of replacing the object.
        /// </summary>
        [
         NotifyParentProperty(true), Category("Settings"), DefaultValue(null),
         PersistenceMode(PersistenceMode.InnerProperty), AutoFormatDisable,
         MergableProperty(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
         Description("Provides access to the settings allowing you to customize the form layout.")
        ]
        new public BootstrapCardViewFormLayoutProperties FormLayoutProperties { get { return (BootstrapCardViewFormLayoutProperties)Grid.EditFormLayoutProperties; } }
        /// <summary>
        /// DefaultValue(12) agrees with the fallback used by both GetIntProperty and SetIntProperty
        /// below, so design-time tools treat 12 as the unchanged state.
        /// </summary>
        [
         DefaultValue(12), AutoFormatDisable, NotifyParentProperty(true),
         Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools.")
        ]
        public virtual int EditFormColumnSpan {
            // The value is read from the named property store. When nothing has been stored under
            // "EditFormColumnSpan", 12 is returned.
            get { return GetIntProperty("EditFormColumnSpan", 12); }
            set {
                // An unchanged value returns early, which skips both the range check and the
                // Changed notification. For example, assigning 12 while the span is still at its
                // default does nothing.
                if (EditFormColumnSpan == value) return;
                // The range check gets bounds 1 and 12 before anything is stored, so a value such
                // as 0 or 13 is handled there instead of reaching the property store.
                CommonUtils.CheckValueRange(value, 1, 12, "EditFormColumnSpan");
                // The value is stored under the same key and default that the getter uses. The key
                // string has to match the getter's exactly, or reads would keep returning 12.
                SetIntProperty("EditFormColumnSpan", 12, value);
                // Changed runs only after the new value is stored, so anything that reacts to the
                // notification already sees the updated span.
                Changed();
            }
        }
        /// <summary>
        /// UseFormLayout is hard-wired: the getter always returns true and the setter throws the
        /// value away, so code cannot turn form layout off through this type.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        new public bool UseFormLayout { get { return true; } set { } }
    }
    /// <summary>
    /// Command button settings for the Bootstrap card view. The inherited image and style objects
    /// are hidden, and two of their CSS class strings are exposed directly instead.
    /// </summary>
    public class BootstrapCardViewCommandButtonSettings : CardViewCommandButtonSettings{
        public BootstrapCardViewCommandButtonSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// Image is hidden, but IconCssClass below still reads and writes through it. That makes
        /// this getter the path every icon class value takes.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        new public ImageProperties Image { get { return base.Image; } }
        /// <summary>
        /// Styles is hidden the same way, and CssClass below stores its value in Styles.Style.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        new public ButtonControlStyles Styles { get { return base.Styles; } }
        [
            NotifyParentProperty(true), DefaultValue(""), Localizable(false), AutoFormatDisable,
            Description("Gets or sets the CSS class of the icon displayed within the command button.")
        ]
        public string IconCssClass {
            // The icon class is not stored on this object. It lives in the CssClass of the
            // inherited image's sprite properties, so both routes read the same value.
            get { return Image.SpriteProperties.CssClass; }
            // A value set here is written straight into the sprite properties, so it is also
            // visible through base.Image.SpriteProperties.CssClass.
            set { Image.SpriteProperties.CssClass = value; }
        }
        [
            NotifyParentProperty(true), DefaultValue(""), Localizable(false), AutoFormatDisable,
            Description("Provides access to CSS classes applied to visual elements of a command button.")
        ]
        public string CssClass {
            // The button class is read from the style that Styles.Style returns, with no separate
            // field on this class.
            get { return Styles.Style.CssClass; }
            // Assigning the class changes the inherited style object directly. Code that reads
            // Styles.Style.CssClass then sees the new value.
            set { Styles.Style.CssClass = value; }
        }
    }

    /// <summary>
    /// Command button settings for the search panel. Button is both the declared default and the
    /// reported default render mode, and ButtonType is pinned to Button.
    /// </summary>
    public class BootstrapCardViewSearchPanelCommandButtonSettings : BootstrapCardViewCommandButtonSettings {
        public BootstrapCardViewSearchPanelCommandButtonSettings(ASPxCardView grid) : base(grid) { }
        /// <summary>
        /// RenderMode is re-declared so it can carry DefaultValue(Button) with its own description.
        /// Storage still uses base.RenderMode.
        /// </summary>
        [Description("Specifies the render mode of command buttons in the search panel."),
        DefaultValue(GridCommandButtonRenderMode.Button), NotifyParentProperty(true)]
        public new GridCommandButtonRenderMode RenderMode {
            // This is a plain read of the inherited property, so any fallback to a default happens
            // in the base getter.
            get { return base.RenderMode; }
            set { base.RenderMode = value; }
        }
        /// <summary>
        /// ButtonType is hidden, and it cannot change: the getter always returns Button and the
        /// setter ignores any assignment.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        new public GridCommandButtonRenderMode ButtonType {
            get { return GridCommandButtonRenderMode.Button; }
            set { }
        }
        /// <summary>
        /// The overridden default reports Button for the search panel. This matches the
        /// DefaultValue attribute on RenderMode above, so keep the two in step if either one
        /// changes.
        /// </summary>
        protected override GridCommandButtonRenderMode DefaultButtonRenderMode {
            get { return GridCommandButtonRenderMode.Button; }
        }
    }
}
