/*
 * Adds Bootstrap grid settings to a card view tabbed layout group: five column spans, one per
 * breakpoint from Xs to Xl, each range-checked to 0..12 and stored through the base property
 * store, a BeginRow flag, and lazily created CSS classes. Every setter of these stores the value
 * and then calls LayoutChanged. Factory overrides make the base build Bootstrap-typed settings,
 * items, page control properties and page control, which the redeclared properties cast back to
 * their Bootstrap types. Many base appearance members are redeclared as hidden from the designer,
 * editor and serialization while still delegating to the base. The inherited ColumnSpan and
 * ColSpan map onto ColSpanMd, falling back to a width of 12.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewTabbedLayoutGroup : CardViewTabbedLayoutGroup, IBootstrapTabbedLayoutGroup, IBootstrapLayoutItemBase {
		/// <summary>
		/// Backing field for CssClasses; it stays null until that getter first runs.
		/// </summary>
		BootstrapFormTabbedLayoutGroupCssClasses cssClasses;
		public BootstrapCardViewTabbedLayoutGroup() { }
		public BootstrapCardViewTabbedLayoutGroup(string caption) : base(caption) { }
		/// <summary>
		/// The check runs before the store, so an out-of-range value is rejected and the stored
		/// span is left unchanged; 0 is the stored default.
		/// </summary>
		[Category("Layout"), NotifyParentProperty(true), DefaultValue(0), AutoFormatDisable]
		public int ColSpanXs {
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// For example, 13 or -1 fails this check, while 0 and 12 pass as the bounds.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// Called after the store so the layout is refreshed with the new value.
				LayoutChanged();
			}
		}

		/// <summary>
		/// Same rules as ColSpanXs: 0..12 checked first, then stored, then LayoutChanged.
		/// </summary>
		[Category("Layout"), NotifyParentProperty(true), DefaultValue(0), AutoFormatDisable]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Also the value behind ColumnSpan and ColSpan; when it is 0 those fall back to
		/// DefaultColSpanMd.
		/// </summary>
		[Category("Layout"), NotifyParentProperty(true), DefaultValue(0), AutoFormatDisable]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Same rules as ColSpanXs: 0..12 checked first, then stored, then LayoutChanged.
		/// </summary>
		[Category("Layout"), NotifyParentProperty(true), DefaultValue(0), AutoFormatDisable]
		public int ColSpanLg {
			get { return GetIntProperty("ColSpanLg", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Same range check and refresh as the other spans.
		/// </summary>
		[Category("Layout"), NotifyParentProperty(true), DefaultValue(0), AutoFormatEnable]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Stored with a default of false, and LayoutChanged is called on every set.
		/// </summary>
		[DefaultValue(false), Category("Layout"), Description("Specifies whether a group should be rendered within a new row."), NotifyParentProperty(true), AutoFormatDisable]
		public bool BeginRow {
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}
		[Category("Appearance"), Description("Provides access to CSS classes applied to visual elements of the Card View control's tabbed layout group."), AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual BootstrapFormTabbedLayoutGroupCssClasses CssClasses {
			// Created on first read, so Assign and GetStateManagedObjects also create it when they
			// touch it.
			get {
				if(cssClasses == null) {
					cssClasses = new BootstrapFormTabbedLayoutGroupCssClasses();
				}
				return cssClasses;
			}
		}
		/// <summary>
		/// The cast holds because CreateItems supplies a BootstrapCardViewLayoutItemCollection.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), Themeable(true), AutoFormatEnable]
		public new BootstrapCardViewLayoutItemCollection Items {
			get { return (BootstrapCardViewLayoutItemCollection)base.Items; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			// The cast relies on CreateCaptionSettings returning
			// BootstrapLayoutItemCaptionSettings.
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			// The cast relies on CreateHelpTextSettings returning
			// BootstrapLayoutItemHelpTextSettings.
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}
		[Description("Provides access to the layout item settings within a layout group."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable]
		[PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			// The cast relies on CreateItemSettings returning BootstrapLayoutGroupItemSettings.
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
		public new BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages {
			// The cast relies on CreateSettingsTabPages returning
			// BootstrapTabbedLayoutGroupTabPageSettings.
			get { return (BootstrapTabbedLayoutGroupTabPageSettings)base.SettingsTabPages; }
		}
		/// <summary>
		/// From here down to SpanRules, each member only forwards to the base, but its attributes
		/// keep it out of the property grid, the code editor and markup serialization.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BorderWrapper Border { get { return base.Border; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderBottom { get { return base.BorderBottom; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderLeft { get { return base.BorderLeft; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderRight { get { return base.BorderRight; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderTop { get { return base.BorderTop; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit TabSpacing { get { return base.TabSpacing; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RowSpan { get { return base.RowSpan; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutHorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Height { get { return base.Height; } set { base.Height = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Width { get { return base.Width; } set { base.Width = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Caption { get { return base.Caption; } set { base.Caption = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowGroupDecoration { get { return base.ShowGroupDecoration; } set { base.ShowGroupDecoration = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabbedLayoutGroupTabPageImage Images { get { return base.Images; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TabImageProperties TabImage { get { return base.TabImage; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabbedLayoutGroupTabPageStyles Styles { get { return base.Styles; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ASPxPageControl PageControl { get { return base.PageControl; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabPosition TabPosition {
			get { return base.TabPosition; }
			set { base.TabPosition = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SpanRules SpanRules { get { return base.SpanRules; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColSpan { get { return ColumnSpan; } set { ColumnSpan = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColumnSpan {
			// For example, ColSpanMd 4 gives 4, while ColSpanMd 0 gives 12 from DefaultColSpanMd.
			get { return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			// Writes only while ColSpanMd is still 0, so an explicit ColSpanMd is never
			// overwritten: with ColSpanMd 6, setting 3 leaves 6. The write goes through ColSpanMd,
			// so it is range-checked and calls LayoutChanged.
			set { if(ColSpanMd == 0) ColSpanMd = value; }
		}
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			// Supplies the settings type that SettingsItemCaptions casts to.
			return new BootstrapLayoutItemCaptionSettings(this);
		}
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}
		protected override LayoutGroupItemSettings CreateItemSettings() {
			return new BootstrapLayoutGroupItemSettings(this);
		}
		/// <summary>
		/// Supplies the collection type that Items casts to; this group is passed as the owner.
		/// </summary>
		protected override LayoutItemCollection CreateItems() {
			return new BootstrapCardViewLayoutItemCollection(this);
		}
		protected override TabbedLayoutGroupTabPageSettings CreateSettingsTabPages() {
			// The cast on PageControlProperties relies on CreatePageControlProperties returning
			// BootstrapPageControlProperties.
			return new BootstrapTabbedLayoutGroupTabPageSettings(PageControl, (BootstrapPageControlProperties)PageControlProperties, PageControlStyle);
		}
		protected override PageControlProperties CreatePageControlProperties() {
			return new BootstrapPageControlProperties(this);
		}
		protected override ASPxPageControl CreatePageControl() {
			// Supplies the page control that the hidden PageControl property exposes.
			return new BootstrapPageControl();
		}
		public override void Assign(CollectionItem source) {
			// The base copy runs first; the Bootstrap-only values below are copied only when the
			// source implements IBootstrapTabbedLayoutGroup. Any other source contributes just its
			// base state.
			base.Assign(source);
			IBootstrapTabbedLayoutGroup panel = source as IBootstrapTabbedLayoutGroup;
			if(panel != null) {
				// Each assignment goes through the public setter, so it is range-checked again and
				// calls LayoutChanged once per property.
				ColSpanXl = panel.ColSpanXl;
				ColSpanLg = panel.ColSpanLg;
				ColSpanMd = panel.ColSpanMd;
				ColSpanSm = panel.ColSpanSm;
				ColSpanXs = panel.ColSpanXs;
				BeginRow = panel.BeginRow;
				// Copies into this group's own CssClasses, creating it if needed, rather than
				// sharing the source's object.
				CssClasses.Assign(panel.CssClasses);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses to the base state-managed objects so that its changes are tracked
			// and kept in view state together with the base state.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
		/// <summary>
		/// The fallback for ColumnSpan when ColSpanMd is 0; it equals the largest span the setters
		/// accept.
		/// </summary>
		int IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
	}
}
