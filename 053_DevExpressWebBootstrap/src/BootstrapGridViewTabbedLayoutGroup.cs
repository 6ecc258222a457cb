/*
 * Defines a tabbed layout group for the Bootstrap grid view. It keeps five breakpoint column spans
 * and a new-row flag in the base GetIntProperty/GetBoolProperty store, and each setter calls
 * LayoutChanged after storing. Its factory overrides make the base class build Bootstrap variants
 * of the item collection, the settings objects, the page control and that control's properties.
 * The new-typed properties cast back to those variants. Many inherited appearance and sizing
 * members are hidden from designers and serialization, and the inherited column span maps onto the
 * medium-breakpoint span.
 */
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewTabbedLayoutGroup : GridViewTabbedLayoutGroup, IBootstrapTabbedLayoutGroup, IBootstrapLayoutItemBase {
		/// <summary>
		/// Created on the first read of CssClasses, not in the constructor. It is registered for
		/// state tracking in GetStateManagedObjects and copied in Assign.
		/// </summary>
		private BootstrapFormTabbedLayoutGroupCssClasses cssClasses;
		public BootstrapGridViewTabbedLayoutGroup()
			: base() {
		}
		public BootstrapGridViewTabbedLayoutGroup(string caption)
			: base(caption) {
		}

		/// <summary>
		/// Extra-small breakpoint span, stored under "ColSpanXs" with default 0, where 0 means no
		/// span was set. The value is checked against 0 to 12 before it is stored, and
		/// LayoutChanged runs only after storing, so the refresh sees the new value.
		/// </summary>
		[DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Category("Layout"),
		Description("")]
		public int ColSpanXs {
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Small breakpoint span, with the same 0 to 12 check, default 0 and layout refresh after
		/// storing.
		/// </summary>
		[DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Category("Layout"),
		Description("")]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Medium breakpoint span. It also backs ColumnSpan and ColSpan: setting it to 6 makes
		/// ColumnSpan read 6, while leaving it at 0 makes ColumnSpan fall back to 12.
		/// </summary>
		[DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Category("Layout"),
		Description("")]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Category("Layout"),
		Description("")]
		public int ColSpanLg {
			get { return GetIntProperty("ColSpanLg", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Extra-large breakpoint span, with the same range check and default. Unlike the other
		/// four spans, it is marked AutoFormatEnable.
		/// </summary>
		[DefaultValue(0), NotifyParentProperty(true), AutoFormatEnable, Category("Layout"),
		Description("")]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}

		/// <summary>
		/// Stored as a bool under "BeginRow" with default false, followed by LayoutChanged like the
		/// span setters.
		/// </summary>
		[DefaultValue(false), NotifyParentProperty(true), AutoFormatDisable, Category("Layout"),
		Description("Specifies whether a group should be rendered within a new row.")]
		public bool BeginRow {
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable,
		Category("Appearance"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of the Grid View control's tabbed layout group.")]
		public virtual BootstrapFormTabbedLayoutGroupCssClasses CssClasses {
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapFormTabbedLayoutGroupCssClasses();
				return cssClasses;
			}
		}

		/// <summary>
		/// Re-exposes the base item collection under the Bootstrap type. The cast matches what
		/// CreateItems returns; if that override returned another collection type, the cast would
		/// throw InvalidCastException.
		/// </summary>
		[Browsable(false), NotifyParentProperty(true), AutoFormatEnable, Themeable(true),
		Description(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false), PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapGridViewLayoutItemCollection Items { get { return (BootstrapGridViewLayoutItemCollection)base.Items; } }

		/// <summary>
		/// Casts to the Bootstrap caption settings type, matching what CreateCaptionSettings
		/// returns.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}

		/// <summary>
		/// Casts to the Bootstrap help-text settings type returned by CreateHelpTextSettings.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}

		/// <summary>
		/// Casts to the Bootstrap group item settings type returned by CreateItemSettings.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to the layout item settings within a layout group."),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}

		/// <summary>
		/// Casts to the Bootstrap tab page settings type returned by CreateSettingsTabPages.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages { get { return (BootstrapTabbedLayoutGroupTabPageSettings)base.SettingsTabPages; } }
		/// <summary>
		/// The members from here through TabPosition are hidden from the property grid,
		/// IntelliSense and designer serialization. Their getters and setters only forward to the
		/// base member, so code that sets them still reaches the base value.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Border BorderTop { get { return base.BorderTop; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit TabSpacing { get { return base.TabSpacing; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RowSpan { get { return base.RowSpan; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutHorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Width { get { return base.Width; } set { base.Width = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Caption { get { return base.Caption; } set { base.Caption = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowGroupDecoration { get { return base.ShowGroupDecoration; } set { base.ShowGroupDecoration = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabbedLayoutGroupTabPageImage Images { get { return base.Images; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TabImageProperties TabImage { get { return base.TabImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabbedLayoutGroupTabPageStyles Styles { get { return base.Styles; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ASPxPageControl PageControl { get { return base.PageControl; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TabPosition TabPosition { get { return base.TabPosition; } set { base.TabPosition = value; } }

		/// <summary>
		/// SpanRules is hidden the same way and only forwards to the base; spans are set through
		/// the breakpoint ColSpan properties instead.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SpanRules SpanRules { get { return base.SpanRules; } }
		/// <summary>
		/// ColSpan forwards both ways to ColumnSpan, so it shares the medium-breakpoint mapping
		/// below.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColSpan { get { return ColumnSpan; } set { ColumnSpan = value; } }
		/// <summary>
		/// ColumnSpan has no storage of its own; it is derived from ColSpanMd.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColumnSpan {
			get {
				// A positive ColSpanMd wins. A value of 0 falls back to DefaultColSpanMd, which is
				// 12, so a group with no medium span reads as the full 12-column width.
				return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd;
			}
			set {
				// A write takes effect only while ColSpanMd is 0, so an explicit medium span is
				// never overwritten. With ColSpanMd at 6, setting ColumnSpan to 4 leaves 6. With
				// ColSpanMd at 0, the same write sets ColSpanMd to 4, which also goes through its
				// 0 to 12 check.
				if(ColSpanMd == 0)
					ColSpanMd = value;
			}
		}
		/// <summary>
		/// These factory overrides supply the Bootstrap types that the new-typed properties above
		/// cast to.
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
			return new BootstrapGridViewLayoutItemCollection(this);
		}
		/// <summary>
		/// Builds tab page settings from the base page control, its properties and its style. The
		/// PageControlProperties cast relies on CreatePageControlProperties returning a
		/// BootstrapPageControlProperties.
		/// </summary>
		protected override TabbedLayoutGroupTabPageSettings CreateSettingsTabPages() {
			return new BootstrapTabbedLayoutGroupTabPageSettings(
				base.PageControl, (BootstrapPageControlProperties)base.PageControlProperties, base.PageControlStyle);
		}
		protected override PageControlProperties CreatePageControlProperties() {
			return new BootstrapPageControlProperties(this);
		}
		/// <summary>
		/// Returns a BootstrapPageControl, which is what the hidden PageControl property exposes.
		/// </summary>
		protected override ASPxPageControl CreatePageControl() {
			return new BootstrapPageControl();
		}

		/// <summary>
		/// Copies the base state first, then the Bootstrap-only values if the source implements
		/// IBootstrapTabbedLayoutGroup. Any other source gets only the base copy.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			IBootstrapTabbedLayoutGroup bsTabbedGroup = source as IBootstrapTabbedLayoutGroup;
			if(bsTabbedGroup != null) {
				// Each of these setters calls LayoutChanged, so one Assign triggers six layout
				// refreshes. ColSpanMd is written directly here, bypassing the ColumnSpan rule
				// that fills only an unset value.
				ColSpanXl = bsTabbedGroup.ColSpanXl;
				ColSpanLg = bsTabbedGroup.ColSpanLg;
				ColSpanMd = bsTabbedGroup.ColSpanMd;
				ColSpanSm = bsTabbedGroup.ColSpanSm;
				ColSpanXs = bsTabbedGroup.ColSpanXs;
				BeginRow = bsTabbedGroup.BeginRow;
				// Reading CssClasses creates it on demand if this group had none before the copy.
				CssClasses.Assign(bsTabbedGroup.CssClasses);
			}
		}
		/// <summary>
		/// Adds CssClasses to the base list of state-managed objects, so its state is tracked with
		/// the group's other settings. Reading the property here creates it if needed.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				 new IStateManager[] { CssClasses });
		}

		#region IBootstrapLayoutItemBase
		/// <summary>
		/// Fixed fallback span that ColumnSpan uses when ColSpanMd is 0.
		/// </summary>
		int IBootstrapLayoutItemBase.DefaultColSpanMd {
			get {
				return 12;
			}
		}
		#endregion
	}
}
