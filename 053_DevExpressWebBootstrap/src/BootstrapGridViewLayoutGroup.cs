/*
 * A form layout group for the grid view that places its content on a 12-column grid with a
 * separate column span for each breakpoint. Each setting is stored through the base Get/Set
 * property helpers, and each setter calls LayoutChanged after storing its value. The overridden
 * factory methods create the Bootstrap-typed item collection and settings objects, and the `new`
 * accessors cast the base values back to those types. Inherited styling and sizing members are
 * kept but hidden from serialization, the property grid and IntelliSense, and ColumnSpan/ColSpan
 * are mapped onto ColSpanMd. Assign copies the Bootstrap-specific settings from any source that
 * implements the Bootstrap layout group interface.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewLayoutGroup : GridViewLayoutGroup, Internal.IBootstrapLayoutGroup
	{
		/// <summary>
		/// Created on first read of CssClasses and null until then.
		/// </summary>
		BootstrapFormLayoutGroupCssClasses cssClasses;
		public BootstrapGridViewLayoutGroup()
			: base() {
			// Twelve columns match the 0..12 range accepted by the ColSpan properties, so a span
			// of 12 fills the group's row.
			ColumnCount = 12;
		}
		public BootstrapGridViewLayoutGroup(string caption)
			: base(caption) {
			// Each constructor sets the column count itself, because they chain to different base
			// constructors.
			ColumnCount = 12;
		}
		protected internal BootstrapGridViewLayoutGroup(FormLayoutProperties owner)
			: base(owner) {
			// The ASPxFormLayout constructor below chains here through
			// this(formLayout.Properties), so it also gets twelve columns.
			ColumnCount = 12;
		}
		protected internal BootstrapGridViewLayoutGroup(ASPxFormLayout formLayout)
			: this(formLayout.Properties) { }

		#region Properties
		[
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(0),
		Description("")
		]
		public int ColSpanXs {
			// A stored 0 is the default and means no explicit span has been set for this
			// breakpoint.
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// The value is checked against 0..12 before it is stored, so 13 or -1 fails the
				// check and never reaches SetIntProperty.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// Runs after the new value is stored, so the layout is rebuilt from the updated
				// span.
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(0),
		Description("")
		]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				// Uses the same 0..12 range as the other breakpoints.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(0),
		Description("")
		]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				// ColumnSpan and ColSpan read and write this breakpoint, so a change here also
				// changes what they return.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(0),
		Description("")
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
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatEnable(),
		DefaultValue(0),
		Description("")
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
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(false),
		Description("Specifies whether a group should be rendered within a new row.")
		]
		public bool BeginRow {
			get { return GetBoolProperty("BeginRow", false); }
			set {
				// Unlike the span setters, there is no range check, but LayoutChanged is still
				// called.
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		NotifyParentProperty(true),
		AutoFormatDisable(),
		DefaultValue(BootstrapLayoutGroupDecoration.Card),
		Description("")
		]
		public BootstrapLayoutGroupDecoration Decoration {
			// The value is stored as an enum and cast back on read, with Card as the default when
			// nothing is stored.
			get { return (BootstrapLayoutGroupDecoration)GetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card); }
			set {
				SetEnumProperty("Decoration", BootstrapLayoutGroupDecoration.Card, value);
				LayoutChanged();
			}
		}

		#region CssClasses
		[
		Category("Appearance"),
		AutoFormatEnable(),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to CSS classes applied to visual elements of the Grid View control's form layout group."),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public virtual BootstrapFormLayoutGroupCssClasses CssClasses {
			get {
				// Lazy creation means that reading the property, including from
				// GetStateManagedObjects or Assign, always yields a usable instance.
				if(cssClasses == null)
					cssClasses = new BootstrapFormLayoutGroupCssClasses();
				return cssClasses;
			}
		}
		#endregion

		#region Server Controls Properties

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true),
		Browsable(false),
		AutoFormatEnable(),
		MergableProperty(false),
		Themeable(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("")
		]
		public new BootstrapGridViewLayoutItemCollection Items {
			// The cast holds because CreateItems below makes the base collection a
			// BootstrapGridViewLayoutItemCollection.
			get { return (BootstrapGridViewLayoutItemCollection)base.Items; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true),
		AutoFormatEnable(),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("")
		]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			// Relies on CreateCaptionSettings returning the Bootstrap type.
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		AutoFormatEnable(),
		Description("")
		]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			// Relies on CreateHelpTextSettings returning the Bootstrap type.
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		NotifyParentProperty(true),
		AutoFormatEnable(),
		Description("Provides access to the layout item settings within a layout group.")
		]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			// Relies on CreateItemSettings returning the Bootstrap type.
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}

		#endregion

		#region Hidden properties

		/// <summary>
		/// The overrides in this region only forward to the base member. Their attributes keep the
		/// members out of markup serialization, IntelliSense and the property grid, while code can
		/// still reach them.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override System.Drawing.Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public string CssClass {
			// This redeclares a base member instead of overriding it, so the hiding attributes
			// apply only when the group is used through this type. Code that holds a base-typed
			// reference reaches base.CssClass directly.
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Paddings Paddings {
			get { return base.Paddings; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override LayoutGroupBoxStyle GroupBoxStyle {
			get { return base.GroupBoxStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override LayoutGroupCellStyle CellStyle {
			get { return base.CellStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override LayoutGroupCellStyle ParentContainerStyle {
			get { return base.ParentContainerStyle; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override TabImageProperties TabImage {
			get { return base.TabImage; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override int RowSpan {
			get { return base.RowSpan; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override FormLayoutVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override System.Web.UI.WebControls.Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override System.Web.UI.WebControls.Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override bool UseDefaultPaddings {
			get { return base.UseDefaultPaddings; }
			set { base.UseDefaultPaddings = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override bool AlignItemCaptions {
			get { return base.AlignItemCaptions; }
			set { base.AlignItemCaptions = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override GroupBoxDecoration GroupBoxDecoration {
			get { return base.GroupBoxDecoration; }
			set { base.GroupBoxDecoration = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override SpanRules SpanRules {
			get { return base.SpanRules; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override int ColSpan {
			// Forwards to ColumnSpan, so both names end up reading and writing ColSpanMd.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override int ColumnSpan {
			// With ColSpanMd at 0, the getter returns DefaultColSpanMd, which is 12. With
			// ColSpanMd at 6, it returns 6.
			get { return ColSpanMd > 0 ? ColSpanMd : ((Internal.IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			set {
				// The write happens only while ColSpanMd is unset, so an explicit md span wins.
				// For example, with ColSpanMd set to 4, assigning ColumnSpan = 8 leaves 4. When
				// the write does happen, it goes through ColSpanMd's 0..12 check and
				// LayoutChanged.
				if(ColSpanMd == 0)
					ColSpanMd = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override GridBreakpointSettings GridSettings {
			get { return base.GridSettings; }
		}

		#endregion

		/// <summary>
		/// The base class builds its settings and collections through these factories, which is
		/// what lets the `new` accessors above cast the base values.
		/// </summary>
		protected override LayoutItemCaptionSettings CreateCaptionSettings() { return new BootstrapLayoutItemCaptionSettings(this); }
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() { return new BootstrapLayoutItemHelpTextSettings(this); }
		protected override LayoutGroupItemSettings CreateItemSettings() { return new BootstrapLayoutGroupItemSettings(this); }
		protected override LayoutItemCollection CreateItems() { return new BootstrapGridViewLayoutItemCollection(this); }
		public override void Assign(CollectionItem source) {
			// The base copies the shared group state first, and the Bootstrap-specific values are
			// applied on top of it.
			base.Assign(source);
			// A source that does not implement the Bootstrap group interface gets only the base
			// copy, and this group's spans, BeginRow, Decoration and CSS classes stay unchanged.
			var sourceGroup = source as DevExpress.Web.Bootstrap.Internal.IBootstrapLayoutGroup;
			if(sourceGroup != null) {
				// Each assignment goes through its property setter, so every span is range-checked
				// again and LayoutChanged runs once for each of these seven properties.
				ColSpanXl = sourceGroup.ColSpanXl;
				ColSpanLg = sourceGroup.ColSpanLg;
				ColSpanMd = sourceGroup.ColSpanMd;
				ColSpanSm = sourceGroup.ColSpanSm;
				ColSpanXs = sourceGroup.ColSpanXs;
				BeginRow = sourceGroup.BeginRow;
				Decoration = sourceGroup.Decoration;
				// The CssClasses getter creates this group's instance if needed, and Assign then
				// copies the source's classes into it.
				CssClasses.Assign(sourceGroup.CssClasses);
			}
		}

		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			// Appends CssClasses to the base list, so its view state is tracked, saved and loaded
			// together with the group's other state. Reading the property here also creates the
			// instance.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new System.Web.UI.IStateManager[] { CssClasses });
		}
		/// <summary>
		/// The md span used when ColSpanMd is 0 is 12, so a group with no explicit md span spans
		/// the full row.
		/// </summary>
		int Internal.IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
		#endregion
	}
}
