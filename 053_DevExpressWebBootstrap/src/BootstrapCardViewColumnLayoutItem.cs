/*
 * Defines a card view column layout item that adds Bootstrap settings: a column span for each of
 * five screen-size breakpoints, a row-break flag and CSS class settings. Each span setter checks
 * the value against 0 and 12, stores it through the inherited property helpers, and then calls
 * LayoutChanged. The inherited ColumnSpan and ColSpan properties are routed onto ColSpanMd, with
 * 12 used when it is unset. Caption and help text settings are built as Bootstrap subtypes by
 * factory overrides, which lets the typed getters cast them. Assign and view-state tracking both
 * include CssClasses, and many inherited appearance properties are hidden from designers and
 * serialization.
 */
namespace DevExpress.Web.Bootstrap {
    using System.ComponentModel;
    using System.Drawing;
    using System.Web.UI;
    using System.Web.UI.WebControls;

    /// <summary>
    /// Implementing IBootstrapLayoutItem lets Assign accept any item exposing that interface as a
    /// copy source. DefaultColSpanMd and the caption and help text positions are exposed only
    /// through explicit interface members at the end of the class.
    /// </summary>
    public class BootstrapCardViewColumnLayoutItem : CardViewColumnLayoutItem, Internal.IBootstrapLayoutItem, Internal.IBootstrapLayoutItemBase {
        /// <summary>
        /// Stays null until the CssClasses getter first reads it.
        /// </summary>
        BootstrapFormLayoutItemCssClasses cssClasses;
        public BootstrapCardViewColumnLayoutItem() { }
        /// <summary>
        /// Binds the item to a grid data column through the base constructor; the public
        /// constructor leaves the column unset.
        /// </summary>
        protected internal BootstrapCardViewColumnLayoutItem(Web.Internal.IWebGridDataColumn column) : base(column) { }
        [
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Category("Layout"),
        Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution less than 576px.")
        ]
        public int ColSpanXs {
            // Returns 0 when nothing has been stored, so 0 is both the default and the lower bound
            // of the allowed range.
            get { return GetIntProperty("ColSpanXs", 0); }
            set {
                // The bounds check runs before anything is stored, so a value such as 13 is tested
                // before it reaches SetIntProperty.
                Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
                SetIntProperty("ColSpanXs", 0, value);
                // Notifies the owner only after the new value is stored, so layout code reading
                // ColSpanXs sees the update.
                LayoutChanged();
            }
        }
        [
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Category("Layout"),
        Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 576px.")
        ]
        public int ColSpanSm {
            get { return GetIntProperty("ColSpanSm", 0); }
            set {
                // Uses the same check, store and notify order as ColSpanXs.
                Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
                SetIntProperty("ColSpanSm", 0, value);
                LayoutChanged();
            }
        }
        [
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Category("Layout"),
        Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 768px.")
        ]
        public int ColSpanMd {
            get { return GetIntProperty("ColSpanMd", 0); }
            set {
                // ColumnSpan reads this value and writes to it, so it also backs the inherited
                // span properties.
                Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
                SetIntProperty("ColSpanMd", 0, value);
                LayoutChanged();
            }
        }
        [
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Category("Layout"),
        Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 992px.")
        ]
        public int ColSpanLg {
            get { return GetIntProperty("ColSpanLg", 0); }
            set {
                // Uses the same check, store and notify order as ColSpanXs.
                Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
                SetIntProperty("ColSpanLg", 0, value);
                LayoutChanged();
            }
        }
        [
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Category("Layout"),
        Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 1200px.")
        ]
        public int ColSpanXl {
            get { return GetIntProperty("ColSpanXl", 0); }
            set {
                // Uses the same check, store and notify order as ColSpanXs.
                Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
                SetIntProperty("ColSpanXl", 0, value);
                LayoutChanged();
            }
        }
        [
        DefaultValue(false),
        NotifyParentProperty(true),
        AutoFormatDisable,
        Category("Layout"),
        Description("Specifies whether an item should be rendered within a new row.")
        ]
        public bool BeginRow {
            get { return GetBoolProperty("BeginRow", false); }
            set {
                // Has no range check; the flag is stored and the layout is notified.
                SetBoolProperty("BeginRow", false, value);
                LayoutChanged();
            }
        }

        [
        NotifyParentProperty(true),
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        RefreshProperties(RefreshProperties.All),
        Category("Layout"),
        PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to the layout item caption settings.")
        ]
        public new BootstrapLayoutItemCaptionSettings CaptionSettings {
            // The cast holds because CreateCaptionSettings returns a
            // BootstrapLayoutItemCaptionSettings.
            get { return (BootstrapLayoutItemCaptionSettings)base.CaptionSettings; }
        }
        [
        NotifyParentProperty(true),
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        RefreshProperties(RefreshProperties.All),
        Category("Layout"),
        PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to the help text settings within a layout item.")
        ]
        public new BootstrapLayoutItemHelpTextSettings HelpTextSettings {
            // The cast holds because CreateHelpTextSettings returns a
            // BootstrapLayoutItemHelpTextSettings.
            get { return (BootstrapLayoutItemHelpTextSettings)base.HelpTextSettings; }
        }
        [
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Category("Appearance"),
        PersistenceMode(PersistenceMode.InnerProperty),
        Description("Provides access to CSS classes applied to visual elements of a Form Layout item.")
        ]
        public virtual BootstrapFormLayoutItemCssClasses CssClasses {
            get {
                // Creates the instance on first access, so callers such as Assign and
                // GetStateManagedObjects never get null.
                if(cssClasses == null)
                    cssClasses = new BootstrapFormLayoutItemCssClasses();
                return cssClasses;
            }
        }

        /// <summary>
        /// This override and the ones after it keep the base behaviour. They are hidden from the
        /// property grid, IntelliSense and designer serialization, so only the Bootstrap-specific
        /// properties show.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override BorderWrapper Border { get { return base.Border; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderBottom { get { return base.BorderBottom; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderLeft { get { return base.BorderLeft; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderRight { get { return base.BorderRight; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderTop { get { return base.BorderTop; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Paddings Paddings { get { return base.Paddings; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutItemCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutItemCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutItemCellStyle NestedControlCellStyle { get { return base.NestedControlCellStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override TabImageProperties TabImage { get { return base.TabImage; } }
        /// <summary>
        /// Only the getter is overridden here, and it returns the base value unchanged.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int RowSpan { get { return base.RowSpan; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Unit Height { get { return base.Height; } set { base.Height = value; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Unit Width { get { return base.Width; } set { base.Width = value; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override SpanRules SpanRules { get { return base.SpanRules; } }
        /// <summary>
        /// Forwards both ways to ColumnSpan, so ColSpan follows the same ColSpanMd rules.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColSpan { get { return ColumnSpan; } set { ColumnSpan = value; } }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override int ColumnSpan {
            // Returns ColSpanMd when it is positive and otherwise the default. For example,
            // ColSpanMd 4 gives 4, while ColSpanMd 0 gives 12.
            get { return ColSpanMd > 0 ? ColSpanMd : (this as Internal.IBootstrapLayoutItemBase).DefaultColSpanMd; }
            set {
                // Writes only while ColSpanMd is still 0, so the first nonzero assignment wins.
                // Setting ColumnSpan to 6 and then to 3 leaves 6. A value outside 0 to 12 still
                // goes through the ColSpanMd range check.
                if(ColSpanMd == 0)
                    ColSpanMd = value;
            }
        }

        protected override LayoutItemCaptionSettings CreateCaptionSettings() {
            // The base class uses this factory for its caption settings, and the typed
            // CaptionSettings getter depends on the subtype returned here.
            return new BootstrapLayoutItemCaptionSettings(this);
        }
        protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
            // The typed HelpTextSettings getter and HelpTextPosition depend on this subtype.
            return new BootstrapLayoutItemHelpTextSettings(this);
        }
        public override void Assign(CollectionItem source) {
            // Copies the inherited settings first, so the Bootstrap values written below are
            // applied on top of them.
            base.Assign(source);
            Internal.IBootstrapLayoutItem source2 = source as Internal.IBootstrapLayoutItem;
            // A source that does not implement IBootstrapLayoutItem gets only the base copy, and
            // the spans, BeginRow and CSS classes stay as they are.
            if(source2 != null) {
                // Each assignment goes through the property setter, so every copied span is
                // range-checked and triggers LayoutChanged once.
                ColSpanXl = source2.ColSpanXl;
                ColSpanLg = source2.ColSpanLg;
                ColSpanMd = source2.ColSpanMd;
                ColSpanSm = source2.ColSpanSm;
                ColSpanXs = source2.ColSpanXs;
                BeginRow = source2.BeginRow;
                // Reading CssClasses creates the target instance if needed before the source
                // classes are copied into it.
                CssClasses.Assign(source2.CssClasses);
            }
        }

        protected override IStateManager[] GetStateManagedObjects() {
            // Adds CssClasses to the base state-managed objects so its settings take part in view
            // state along with the inherited ones.
            return Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
        }

        /// <summary>
        /// Used by ColumnSpan when ColSpanMd is 0, so an unconfigured item spans 12 columns.
        /// </summary>
        int Internal.IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
        /// <summary>
        /// Reads the position from the typed help text settings; the caption position below is read
        /// the same way.
        /// </summary>
        BootstrapLayoutItemHelpTextPosition Internal.IBootstrapLayoutItem.HelpTextPosition { get { return HelpTextSettings.Position; } }
        BootstrapLayoutItemCaptionPosition Internal.IBootstrapLayoutItem.CaptionPosition { get { return CaptionSettings.Position; } }
    }
}
