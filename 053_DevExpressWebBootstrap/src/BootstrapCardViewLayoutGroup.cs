/*
 * Makes a card view form-layout group a cell of a 12-column Bootstrap grid. Each constructor sets
 * the inner column count to 12. Per-breakpoint column spans, a new-row flag and a decoration are
 * stored in the property bag, and each setter calls LayoutChanged. The inherited ColSpan and
 * ColumnSpan are redirected to the medium span, which defaults to 12. Most inherited appearance
 * members are hidden, and factory overrides supply the Bootstrap caption, help-text, item-settings
 * and collection types that the redeclared getters cast back to. Assign and view-state tracking
 * also cover the Bootstrap-only values and the CSS classes.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using System.Drawing;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Web.UI.HtmlControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;

	public class BootstrapCardViewLayoutGroup : CardViewLayoutGroup, IBootstrapLayoutGroup, IBootstrapLayoutItemBase {
		/// <summary>
		/// Created lazily by CssClasses. Read through that property, never through the field.
		/// </summary>
		BootstrapFormLayoutGroupCssClasses cssClasses;
		public BootstrapCardViewLayoutGroup() {
			// Each constructor sets 12 inner columns, so children are sized in twelfths of the
			// group.
			this.ColumnCount = 12;
		}
		public BootstrapCardViewLayoutGroup(string caption) : base(caption) {
			this.ColumnCount = 12;
		}
		protected internal BootstrapCardViewLayoutGroup(FormLayoutProperties owner) : base(owner) {
			this.ColumnCount = 12;
		}
		/// <summary>
		/// Chains to the owner constructor with the form layout's Properties, so the group is tied
		/// to those settings.
		/// </summary>
		protected internal BootstrapCardViewLayoutGroup(ASPxFormLayout formLayout) : this(formLayout.Properties) { }
		[
		DefaultValue(0), Category("Layout"), Description(""),
		NotifyParentProperty(true), AutoFormatDisable
		]
		public int ColSpanXs {
			// Zero is the stored default and means no span is set for this breakpoint.
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// Values outside 0..12 go to CheckValueRange before anything is stored, so a
				// stored span never goes beyond the 12-column grid. For example, 13 goes to the
				// check, while 0 clears the span. The same holds for the other breakpoint setters.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// Called after each store, so a change to this property is reported to the layout.
				LayoutChanged();
			}
		}
		[
		Description(""),
		Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable
		]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}
		[
		DefaultValue(0), Category("Layout"), Description(""),
		NotifyParentProperty(true), AutoFormatDisable
		]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[
		DefaultValue(0), Category("Layout"), Description(""),
		NotifyParentProperty(true), AutoFormatDisable
		]
		public int ColSpanLg {
			get { return GetIntProperty("ColSpanLg", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}
		[
		Description(""),
		Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatEnable
		]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}
		[
		AutoFormatDisable, Description("Specifies whether a group should be rendered within a new row."),
		Category("Layout"), DefaultValue(false), NotifyParentProperty(true)
		]
		public bool BeginRow {
			// False by default. The setter stores the value and then calls LayoutChanged.
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}
		[
		AutoFormatDisable, Category("Layout"), Description(""),
		NotifyParentProperty(true), DefaultValue(BootstrapLayoutGroupDecoration.Card)
		]
		public BootstrapLayoutGroupDecoration Decoration {
			// Card is the default decoration and matches the DefaultValue attribute.
			get { return (BootstrapLayoutGroupDecoration)GetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card); }
			set {
				SetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card, value);
				LayoutChanged();
			}
		}
		[
		Description("Provides access to CSS classes applied to visual elements of the Card View control's form layout group."),
		Category("Appearance"), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable
		]
		public virtual BootstrapFormLayoutGroupCssClasses CssClasses {
			// On the first read the instance is created, so callers never get null.
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapFormLayoutGroupCssClasses();
				return cssClasses;
			}
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		AutoFormatEnable, Themeable(true),
		Description("Provides access to the layout group's item collection."),
		PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), Browsable(false)
		]
		public new BootstrapCardViewLayoutItemCollection Items {
			// The cast succeeds because CreateItems below returns this collection type.
			get { return (BootstrapCardViewLayoutItemCollection)base.Items; }
		}
		[
		Description(""), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}
		[
		Description(""), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}
		[
		Description("Provides access to the layout item settings within a layout group."),
		NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}
		/// <summary>
		/// The following inherited appearance and sizing members stay usable in code but are hidden
		/// from the designer and from IntelliSense. Bootstrap CSS classes and column spans take
		/// their place.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Paddings Paddings {
			get { return base.Paddings; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutGroupBoxStyle GroupBoxStyle {
			get { return base.GroupBoxStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutGroupCellStyle CellStyle {
			get { return base.CellStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutGroupCellStyle ParentContainerStyle {
			get { return base.ParentContainerStyle; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override TabImageProperties TabImage {
			get { return base.TabImage; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int RowSpan {
			get { return base.RowSpan; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override FormLayoutVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool UseDefaultPaddings {
			get { return base.UseDefaultPaddings; }
			set { base.UseDefaultPaddings = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool AlignItemCaptions {
			get { return base.AlignItemCaptions; }
			set { base.AlignItemCaptions = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override GroupBoxDecoration GroupBoxDecoration {
			get { return base.GroupBoxDecoration; }
			set { base.GroupBoxDecoration = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override SpanRules SpanRules {
			get { return base.SpanRules; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int ColSpan {
			// Routed through ColumnSpan, so both names share the medium-breakpoint logic.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int ColumnSpan {
			// The effective span is ColSpanMd when it is positive, otherwise 12. For example,
			// ColSpanMd 0 gives 12, and ColSpanMd 4 gives 4.
			get { return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			set {
				// The value is written only when no medium span is set, so an explicit ColSpanMd
				// is never overwritten. For example, with ColSpanMd 6, setting ColumnSpan to 3
				// leaves 6. With ColSpanMd 0, setting it to 3 stores 3, and the value still goes
				// through ColSpanMd's range check.
				if(ColSpanMd == 0)
					ColSpanMd = value;
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override GridBreakpointSettings GridSettings {
			get { return base.GridSettings; }
		}
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			// These factories supply the Bootstrap subtypes that the redeclared Items and Settings
			// getters cast back to. If one return type changes without its getter, that cast
			// fails.
			return new BootstrapLayoutItemCaptionSettings(this);
		}
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}
		protected override LayoutGroupItemSettings CreateItemSettings() {
			return new BootstrapLayoutGroupItemSettings(this);
		}
		protected override LayoutItemCollection CreateItems() {
			return new BootstrapCardViewLayoutItemCollection(this);
		}
		public override void Assign(CollectionItem source) {
			// Base values are copied first. The Bootstrap values below are added only when the
			// source implements IBootstrapLayoutGroup.
			base.Assign(source);
			var group = source as IBootstrapLayoutGroup;
			if(group != null) {
				this.ColSpanXl = group.ColSpanXl;
				this.ColSpanLg = group.ColSpanLg;
				// Because this runs after base.Assign, the source's ColSpanMd wins over anything
				// the base copy wrote through ColumnSpan. Each copied span also goes through the
				// 0..12 check.
				this.ColSpanMd = group.ColSpanMd;
				this.ColSpanSm = group.ColSpanSm;
				this.ColSpanXs = group.ColSpanXs;
				this.BeginRow = group.BeginRow;
				this.Decoration = group.Decoration;
				// Styles are merged with Assign into the existing instance, and reading CssClasses
				// on both sides creates them if they are missing.
				this.CssClasses.Assign(group.CssClasses);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading CssClasses here creates it when missing, so the CSS classes always take part
			// in view-state tracking next to the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
		#region IBootstrapLayoutItemBase implementation
		/// <summary>
		/// Twelve columns in a 12-column grid, so a group with no medium span fills the full row
		/// width.
		/// </summary>
		int IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
		#endregion
	}
}
