/*
 * Turns a tabbed Form Layout group into one that fits Bootstrap's 12-column grid. Per-breakpoint
 * column spans (Xs to Xl) and a BeginRow flag are kept in the base class's int and bool property
 * store, and each setter calls LayoutChanged after storing. Factory overrides make the base class
 * build Bootstrap-specific items, settings, page control properties and page control, and the
 * `new` accessors cast those objects back to their Bootstrap types. Inherited sizing and
 * appearance members are hidden from designers and serialization. The older ColSpan/ColumnSpan
 * pair is routed through ColSpanMd, and Assign and GetStateManagedObjects carry the extra state
 * across copies and view state.
 */
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTabbedLayoutGroup : TabbedLayoutGroup, Internal.IBootstrapTabbedLayoutGroup {
		/// <summary>
		/// Stays null until CssClasses is first read; the getter creates it on demand.
		/// </summary>
		private BootstrapFormTabbedLayoutGroupCssClasses cssClasses;
		public BootstrapTabbedLayoutGroup() { }
		
		[DefaultValue(0), Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
		[DescriptionAttribute("Specifies the number of virtual columns a layout group occupies on screens with a resolution less than 576px.")]
		public int ColSpanXs {
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// The 0..12 range matches the twelve grid columns. 0 is also the default that
				// GetIntProperty returns when nothing was stored; for ColSpanMd, 0 makes
				// ColumnSpan fall back to DefaultColSpanMd.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// The value is stored before LayoutChanged runs, so anything reacting to the
				// change reads the new span. Every span setter and BeginRow use this same
				// store-then-notify order.
				LayoutChanged();
			}
		}
		
		[DefaultValue(0), Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
		[DescriptionAttribute("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 576px.")]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}
		
		[DefaultValue(0), Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
		[DescriptionAttribute("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 768px.")]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		
		[DefaultValue(0), Category("Layout"), NotifyParentProperty(true), AutoFormatDisable]
		[DescriptionAttribute("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 992px.")]
		public int ColSpanLg {
			get { return GetIntProperty("ColSpanLg", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}
		
		[DefaultValue(0), Category("Layout"), NotifyParentProperty(true), AutoFormatEnable]
		[DescriptionAttribute("Specifies the number of virtual columns a layout group occupies on screens with a resolution bigger than or equal to 1200px.")]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}
		
		[DefaultValue(false), Category("Layout"), NotifyParentProperty(true)]
		[AutoFormatDisable]
		[DescriptionAttribute("Specifies whether a group should be rendered within a new row.")]
		public bool BeginRow {
			// Defaults to false, so a group continues the current row unless this is set.
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}
		
		[Category("Appearance"), PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[DescriptionAttribute("Provides access to CSS classes applied to visual elements of a tabbed Form Layout group.")]
		public virtual BootstrapFormTabbedLayoutGroupCssClasses CssClasses {
			get {
				// Lazy creation means callers never see null, which is why Assign and
				// GetStateManagedObjects use the property without checks; reading it has the side
				// effect of creating the instance.
				if(cssClasses == null)
					cssClasses = new BootstrapFormTabbedLayoutGroupCssClasses();
				return cssClasses;
			}
		}

		[NotifyParentProperty(true), Themeable(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[MergableProperty(false), Browsable(false), Description("")]
		public new BootstrapLayoutItemCollection Items {
			// This cast is valid only because CreateItems returns a BootstrapLayoutItemCollection.
			// The settings accessors below likewise depend on their matching Create* overrides.
			get { return (BootstrapLayoutItemCollection)base.Items; }
		}
		
		[NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DescriptionAttribute("Provides access to the layout item caption settings within a layout group.")]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}
		
		[NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DescriptionAttribute("Provides access to the help text settings within the layout group.")]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}
		
		[NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DescriptionAttribute("Provides access to the layout item settings within a layout group.")]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}
		
		[NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty), Description("")]
		public new BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages {
			get { return (BootstrapTabbedLayoutGroupTabPageSettings)base.SettingsTabPages; }
		}

		/// <summary>
		/// These pass-throughs keep the base behaviour but are hidden from the property grid,
		/// IntelliSense and designer serialization. The `new` members only hide the base ones when
		/// accessed through this type.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new BorderWrapper Border { get { return base.Border; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Border BorderBottom { get { return base.BorderBottom; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Border BorderLeft { get { return base.BorderLeft; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Border BorderRight { get { return base.BorderRight; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Border BorderTop { get { return base.BorderTop; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new Unit TabSpacing { get { return base.TabSpacing; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override int RowSpan { get { return base.RowSpan; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override FormLayoutHorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override string Caption { get { return base.Caption; } set { base.Caption = value; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new bool ShowGroupDecoration { get { return base.ShowGroupDecoration; } set { base.ShowGroupDecoration = value; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new TabbedLayoutGroupTabPageImage Images { get { return base.Images; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override TabImageProperties TabImage { get { return base.TabImage; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new TabbedLayoutGroupTabPageStyles Styles { get { return base.Styles; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new ASPxPageControl PageControl { get { return base.PageControl; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new TabPosition TabPosition { get { return base.TabPosition; } set { base.TabPosition = value; } }
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override SpanRules SpanRules { get { return base.SpanRules; } }

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override int ColSpan {
			// Delegates to ColumnSpan, so both legacy span properties end up reading and writing
			// ColSpanMd.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public override int ColumnSpan {
			// A non-positive ColSpanMd yields the interface default. For example, ColSpanMd 0
			// returns 12, while ColSpanMd 6 returns 6.
			get { return ColSpanMd <= 0 ? ((Internal.IBootstrapLayoutItemBase)this).DefaultColSpanMd : ColSpanMd; }
			// Writes only while ColSpanMd is still 0, so an explicit Md span wins. With ColSpanMd
			// 6, setting ColumnSpan to 4 keeps 6; with ColSpanMd 0 it becomes 4, after the 0..12
			// check in ColSpanMd.
			set { if(ColSpanMd == 0) ColSpanMd = value; }
		}
		/// <summary>
		/// These factories fix the concrete types that the `new` accessors above cast to. Returning
		/// any other type would make those casts throw InvalidCastException.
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
		protected override TabbedLayoutGroupTabPageSettings CreateSettingsTabPages() {
			// Reads PageControl, PageControlProperties and PageControlStyle, so those must already
			// be available when the base class calls this. The cast holds because
			// CreatePageControlProperties returns BootstrapPageControlProperties.
			return new BootstrapTabbedLayoutGroupTabPageSettings(PageControl, (BootstrapPageControlProperties)PageControlProperties, PageControlStyle);
		}
		protected override DevExpress.Web.Internal.PageControlProperties CreatePageControlProperties() {
			return new BootstrapPageControlProperties(this);
		}
		protected override ASPxPageControl CreatePageControl() {
			return new BootstrapPageControl();
		}
		/// <summary>
		/// The base copy runs first. Bootstrap-only values are copied only when the source
		/// implements IBootstrapTabbedLayoutGroup; for other sources this group keeps its own
		/// spans, BeginRow and CSS classes.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var bootstrapLayoutGroup = source as Internal.IBootstrapTabbedLayoutGroup;
			if(bootstrapLayoutGroup != null) {
				// Each assignment goes through its setter, so every value is range-checked and
				// triggers LayoutChanged again.
				ColSpanXl = bootstrapLayoutGroup.ColSpanXl;
				ColSpanLg = bootstrapLayoutGroup.ColSpanLg;
				ColSpanMd = bootstrapLayoutGroup.ColSpanMd;
				ColSpanSm = bootstrapLayoutGroup.ColSpanSm;
				ColSpanXs = bootstrapLayoutGroup.ColSpanXs;
				BeginRow = bootstrapLayoutGroup.BeginRow;
				// Copies into this group's own CssClasses instance, creating it if needed, rather
				// than replacing the reference.
				CssClasses.Assign(bootstrapLayoutGroup.CssClasses);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends CssClasses to the base list so its state is tracked, saved and restored with
			// view state. Calling this creates CssClasses if it did not exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses });
		}
		/// <summary>
		/// Explicit interface member giving a full-width Md span of 12. ColumnSpan uses it whenever
		/// ColSpanMd is 0 or less.
		/// </summary>
		int Internal.IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
	}
}
