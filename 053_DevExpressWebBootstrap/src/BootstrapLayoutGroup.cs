/*
 * Defines a Bootstrap form layout group that sizes itself with per-breakpoint column spans instead
 * of the base layout group's table styling. Each span setter checks the value against the grid's
 * total column count, stores it in property state, and calls LayoutChanged. Base appearance
 * members are overridden only to hide them from the designer, property grid and IntelliSense.
 * ColumnSpan and ColSpan are mapped onto ColSpanMd, falling back to the full column count when it
 * is unset. Factory overrides create Bootstrap-typed item collections and settings, which the
 * typed properties then cast back. A dialog subclass turns off decoration and applies column spans
 * and decorations passed to it through dialog-specific helper types.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web;
using System.Web.UI;
using System.Drawing;
using System.Drawing.Design;
using System.Web.UI.Design.WebControls;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;
using System.Web.UI.Design;
using DevExpress.Utils.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Adds Bootstrap grid spans, a row-break flag, a decoration mode and CSS class settings to the
    /// base group, and works with the grid column count from BootstrapGridColumnInfo.
    /// </summary>
    public class BootstrapLayoutGroup : LayoutGroup, IBootstrapLayoutGroup, IBootstrapLayoutItemBase {
        /// <summary>
        /// Backing field for CssClasses; it stays null until the CssClasses getter first creates
        /// it.
        /// </summary>
        BootstrapFormLayoutGroupCssClasses cssClasses;
        public BootstrapLayoutGroup() : base() {
            // The group's own grid gets the full Bootstrap column count, the same upper bound the
            // ColSpan setters check child values against.
            ColumnCount = BootstrapGridColumnInfo.TotalColumnCount;
        }
        protected internal BootstrapLayoutGroup(FormLayoutProperties owner) : base(owner) {
            ColumnCount = BootstrapGridColumnInfo.TotalColumnCount;
        }
        /// <summary>
        /// Chains to the owner constructor through formLayout.Properties, so a null formLayout
        /// throws NullReferenceException before the group is built.
        /// </summary>
        protected internal BootstrapLayoutGroup(ASPxFormLayout formLayout): this(formLayout.Properties) {
        }
#region GridLayout properties
        [
        NotifyParentProperty(true),
        Description("Specifies the number of virtual columns a layout group occupies on screens with a resolution less than 576px."),
        Category("Layout"),
        DefaultValue(0),
        AutoFormatDisable()
        ]
        public int ColSpanXs {
            // Reads the stored value and falls back to 0 when nothing has been stored, so an unset
            // span reads as 0.
            get { return GetIntProperty("ColSpanXs", 0); }
            set {
                // The value is checked against the range from 0 to TotalColumnCount before it is
                // stored or the layout is notified.
                CommonUtils.CheckValueRange(value, 0, BootstrapGridColumnInfo.TotalColumnCount, "ColSpanXs");
                SetIntProperty("ColSpanXs", 0, value);
                // Notifies the layout only after the new value is stored, so any rebuild it causes
                // sees the updated span.
                LayoutChanged();
            }
        }
        [
        Description("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 576px."),
        Category("Layout"),
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatDisable()
        ]
        public int ColSpanSm {
            get { return GetIntProperty("ColSpanSm", 0); }
            set {
                // Uses the same 0 to TotalColumnCount check as the other breakpoint spans.
                CommonUtils.CheckValueRange(value, 0, BootstrapGridColumnInfo.TotalColumnCount, "ColSpanSm");
                SetIntProperty("ColSpanSm", 0, value);
                LayoutChanged();
            }
        }

        [
        Description("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 768px."),
        Category("Layout"),
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatDisable()
        ]
        public int ColSpanMd {
            get { return GetIntProperty("ColSpanMd", 0); }
            // Besides its own range check, this value backs ColumnSpan and ColSpan below, so
            // changing it also changes what those inherited properties report.
            set {
                CommonUtils.CheckValueRange(value, 0, BootstrapGridColumnInfo.TotalColumnCount, "ColSpanMd");
                SetIntProperty("ColSpanMd", 0, value);
                LayoutChanged();
            }
        }
        [
        Description("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 992px."),
        Category("Layout"),
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatDisable()
        ]
        public int ColSpanLg {
            get { return GetIntProperty("ColSpanLg", 0); }
            set {
                CommonUtils.CheckValueRange(value, 0, BootstrapGridColumnInfo.TotalColumnCount, "ColSpanLg");
                SetIntProperty("ColSpanLg", 0, value);
                LayoutChanged();
            }
        }
        [
        Description("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 1200px."),
        Category("Layout"),
        DefaultValue(0),
        NotifyParentProperty(true),
        AutoFormatEnable()
        ]
        public int ColSpanXl {
            get { return GetIntProperty("ColSpanXl", 0); }
            set {
                // Same pattern as the smaller breakpoints; the only difference in this group is
                // that AutoFormatEnable is applied instead of AutoFormatDisable.
                CommonUtils.CheckValueRange(value, 0, BootstrapGridColumnInfo.TotalColumnCount, "ColSpanXl");
                SetIntProperty("ColSpanXl", 0, value);
                LayoutChanged();
            }
        }

        [
        Description("Specifies whether a group should be rendered within a new row."),
        Category("Layout"),
        DefaultValue(false),
        NotifyParentProperty(true),
        AutoFormatDisable()
        ]
        public bool BeginRow {
            get { return GetBoolProperty("BeginRow", false); }
            set {
                // Stored with a default of false, so reading it before it is set returns false.
                SetBoolProperty("BeginRow", false, value);
                LayoutChanged();
            }
        }
        #endregion
        [
        Category("Layout"),
        AutoFormatDisable(),
        DefaultValue(BootstrapLayoutGroupDecoration.Card),
        NotifyParentProperty(true),
        Description("")
        ]
        public BootstrapLayoutGroupDecoration Decoration {
            // Card is the fallback when nothing is stored; BootstrapDialogLayoutGroup sets None in
            // its constructor.
            get { return (BootstrapLayoutGroupDecoration)GetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card); }
            set {
                SetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card, value);
                LayoutChanged();
            }
        }
        [
        Description("Provides access to CSS classes applied to visual elements of a Form Layout group."),
        Category("Appearance"),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatEnable()
        ]
        public virtual BootstrapFormLayoutGroupCssClasses CssClasses {
            get {
                // Creates the CSS class holder lazily on first read, so callers never get null,
                // and Assign and GetStateManagedObjects create it as a side effect.
                if(cssClasses == null)
                    cssClasses = new BootstrapFormLayoutGroupCssClasses();
                return cssClasses;
            }
        }
        [
        Description("Provides access to the layout group's item collection."),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        Themeable(true),
        MergableProperty(false),
        NotifyParentProperty(true),
        AutoFormatEnable(),
        Browsable(false)
        ]
        new public BootstrapLayoutItemCollection Items {
            // This cast succeeds because CreateItems below returns a
            // BootstrapLayoutItemCollection; a different factory result would make it throw
            // InvalidCastException.
            get { return (BootstrapLayoutItemCollection)base.Items; }
        }
        [
        NotifyParentProperty(true),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatEnable(),
        Description("Provides access to the layout item caption settings within a layout group.")
        ]
        new public BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
            // Relies on CreateCaptionSettings returning BootstrapLayoutItemCaptionSettings for the
            // cast.
            get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
        }
        [
        Description("Provides access to the help text settings within the layout group."),
        NotifyParentProperty(true),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatEnable()
        ]
        new public BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
            // Relies on CreateHelpTextSettings returning BootstrapLayoutItemHelpTextSettings for
            // the cast.
            get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
        }
        [
        Description("Provides access to the layout item settings within a layout group."),
        NotifyParentProperty(true),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        PersistenceMode(PersistenceMode.InnerProperty),
        AutoFormatEnable()
        ]
        new public BootstrapLayoutGroupItemSettings SettingsItems {
            // Relies on CreateItemSettings returning BootstrapLayoutGroupItemSettings for the
            // cast.
            get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
        }
        [
        Browsable(false),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        public override Color BackColor {
            // The behaviour is inherited unchanged; the override exists only to carry the
            // attributes that hide BackColor from the designer and editors. The following
            // overrides follow the same pattern.
            get { return base.BackColor; }
            set { base.BackColor = value; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public override BackgroundImage BackgroundImage {
            get { return base.BackgroundImage; }
        }
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override BorderWrapper Border {
            get { return base.Border; }
        }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override Border BorderBottom {
            get { return base.BorderBottom; }
        }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Border BorderLeft {
            get { return base.BorderLeft; }
        }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override Border BorderRight {
            get { return base.BorderRight; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public override Border BorderTop {
            get { return base.BorderTop; }
        }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		new public string CssClass {
			// Declared with new rather than override, so the hiding attributes apply only when the
			// object is used through this type.
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override Paddings Paddings {
            get { return base.Paddings; }
        }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override LayoutGroupBoxStyle GroupBoxStyle {
            get { return base.GroupBoxStyle; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public override LayoutGroupCellStyle CellStyle {
            get { return base.CellStyle; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override LayoutGroupCellStyle ParentContainerStyle
        {
            get { return base.ParentContainerStyle; }
        }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public override TabImageProperties TabImage {
            get { return base.TabImage; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public override int RowSpan {
            get { return base.RowSpan; }
        }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
        public override FormLayoutVerticalAlign VerticalAlign {
            get { return base.VerticalAlign; }
        }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Web.UI.WebControls.Unit Height {
            get { return base.Height; }
            set { base.Height = value; }
        }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Web.UI.WebControls.Unit Width {
            get { return base.Width; }
            set { base.Width = value; }
        }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool UseDefaultPaddings {
			get { return base.UseDefaultPaddings; }
			set { base.UseDefaultPaddings = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override bool AlignItemCaptions {
			get { return base.AlignItemCaptions; }
			set { base.AlignItemCaptions = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override GroupBoxDecoration GroupBoxDecoration {
			get { return base.GroupBoxDecoration; }
			set { base.GroupBoxDecoration = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override SpanRules SpanRules {
			get { return base.SpanRules; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int ColSpan {
			// ColSpan routes through ColumnSpan, so both inherited span names share the ColSpanMd
			// mapping below.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int ColumnSpan {
			get {
                // A ColSpanMd of 0 or less means unset. For example, ColSpanMd 0 returns
                // DefaultColSpanMd, the total column count, while ColSpanMd 6 returns 6.
                if(ColSpanMd <= 0)
                    return (this as IBootstrapLayoutItemBase).DefaultColSpanMd;
                return ColSpanMd;
            }
			set {
                // Writes only while ColSpanMd is still 0, so an explicit Md span is kept. For
                // example, with ColSpanMd 4, setting ColumnSpan to 2 leaves 4, while with
                // ColSpanMd 0 it becomes 2 after the range check.
                if(ColSpanMd == 0)
				    ColSpanMd = value;
			}
		}
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override GridBreakpointSettings GridSettings {
			get { return base.GridSettings; }
		}
		/// <summary>
		/// This and the next three factories supply the Bootstrap types that the Items and
		/// Settings* properties above cast to.
		/// </summary>
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
            return new BootstrapLayoutItemCaptionSettings(this);
        }
        protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
            return new BootstrapLayoutItemHelpTextSettings(this);
        }
        protected override LayoutGroupItemSettings CreateItemSettings() {
            return new BootstrapLayoutGroupItemSettings(this); 
        }
        protected override LayoutItemCollection CreateItems() {
            return new BootstrapLayoutItemCollection(this);
        }
        public override void Assign(CollectionItem source) {
            // The base state is copied first; the Bootstrap-specific values are copied only when
            // the source implements IBootstrapLayoutGroup, otherwise only the base state is taken.
            base.Assign(source);
            var group = source as IBootstrapLayoutGroup;
            if (group != null) {
                // Each assignment goes through the public setter, so the values are range-checked
                // and LayoutChanged runs once per property.
                ColSpanXl = group.ColSpanXl;
                ColSpanLg = group.ColSpanLg;
                ColSpanMd = group.ColSpanMd;
                ColSpanSm = group.ColSpanSm;
                ColSpanXs = group.ColSpanXs;
                BeginRow = group.BeginRow;
                Decoration = group.Decoration;
                // Reading CssClasses on both sides creates either holder if it does not exist yet.
                CssClasses.Assign(group.CssClasses);
            }            
        }
        protected override IStateManager[] GetStateManagedObjects() {
            // Adds CssClasses to the base list of state-managed objects so its settings take part
            // in view state tracking, saving and loading together with the base state.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
        }

#region IBootstrapLayoutItemBase
        /// <summary>
        /// Implemented explicitly, so ColumnSpan reaches it through an interface cast; a group with
        /// no Md span reports the full column count.
        /// </summary>
        int IBootstrapLayoutItemBase.DefaultColSpanMd { get { return BootstrapGridColumnInfo.TotalColumnCount; } }
#endregion
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    /// <summary>
    /// A layout group used inside dialog layouts; it takes column-span and decoration objects from
    /// its caller and lets them configure the group.
    /// </summary>
    public class BootstrapDialogLayoutGroup : BootstrapLayoutGroup, ILayoutGroup, ILayoutGroupBase, ILayoutItemBase, ILayoutItemColSpanConfig {
        public BootstrapDialogLayoutGroup() {
            // Runs after the base constructor has set ColumnCount, and replaces the Card default
            // with None for this subclass.
            Decoration = BootstrapLayoutGroupDecoration.None;
        }

        #region ILayoutGroup
        public LayoutItemBase ItemInstance {
            // The group is its own layout item instance.
            get { return this;  }
        }
        /// <summary>
        /// Hands the group to the span info object to apply; an ILayoutItemColSpanInfo that is not
        /// a BootstrapDialogLayoutItemColSpanInfo makes the cast throw InvalidCastException.
        /// </summary>
        public void ApplyColSpan(ILayoutItemColSpanInfo currentColSpan) {
            ((BootstrapDialogLayoutItemColSpanInfo)currentColSpan).Apply(this);
        }
        /// <summary>
        /// Same pattern for decorations: only BootstrapDialogLayoutElementDecoration is accepted,
        /// and that object applies itself to this group.
        /// </summary>
        public void ApplyDecoration(IDialogLayoutElementDecoration decoration) {
            ((BootstrapDialogLayoutElementDecoration)decoration).Apply(this);
        }
        #endregion
    }
}
