/*
 * Describes one edit-form layout item bound to a grid column. It adds a responsive column span for
 * each screen-width tier, each checked against 0–12 and stored with a default of 0, plus a
 * BeginRow flag; every change raises LayoutChanged. Inherited styling and sizing members are
 * hidden from designers and serialization. The inherited ColSpan/ColumnSpan pair is redirected
 * onto ColSpanMd and falls back to 6 when ColSpanMd is 0. Caption and help-text settings come from
 * factory overrides as Bootstrap subtypes, which the typed properties cast to. CSS classes are
 * created lazily, copied in Assign and merged into view-state tracking.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewColumnLayoutItem : GridViewColumnLayoutItem, IBootstrapLayoutItem {
		/// <summary>
		/// Backing field for CssClasses; it stays null until the getter first runs.
		/// </summary>
		BootstrapFormLayoutItemCssClasses cssClasses;
		public BootstrapGridViewColumnLayoutItem()
			: base() {
		}
		/// <summary>
		/// Chains to the parameterless constructor first, so base initialization finishes before
		/// Caption and Name are set.
		/// </summary>
		public BootstrapGridViewColumnLayoutItem(string caption, string name)
			: this() {
			Caption = caption;
			Name = name;
		}
		/// <summary>
		/// Creates an item already tied to the given grid column; only this assembly or derived
		/// types can call it.
		/// </summary>
		protected internal BootstrapGridViewColumnLayoutItem(IWebGridColumn column)
			: base(column) {
		}
		[
		DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution less than 576px."),
		DefaultValue(0), AutoFormatEnable, NotifyParentProperty(true), Category("Layout"),
		]
		public int ColSpanXs {
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// Checks the value against the inclusive range 0–12 before anything is stored or
				// LayoutChanged is raised; 0 and 12 are both accepted.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// Raised on every set, even when the value is unchanged, unlike the toolbar's
				// CssClass, which compares first.
				LayoutChanged();
			}
		}
		[
		DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 576px."), 
		DefaultValue(0), AutoFormatEnable, NotifyParentProperty(true), Category("Layout")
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
		DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 768px."), 
		DefaultValue(0), AutoFormatEnable, NotifyParentProperty(true), Category("Layout")
		]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				// ColSpanMd also backs ColumnSpan and ColSpan below, which report the default of 6
				// while it is 0.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[
		DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 992px."),
		DefaultValue(0), AutoFormatEnable, NotifyParentProperty(true), Category("Layout")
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
		DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 1200px."),
		DefaultValue(0), AutoFormatEnable, NotifyParentProperty(true), Category("Layout")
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
		DescriptionAttribute("Specifies whether an item should be rendered within a new row."),
		DefaultValue(false), AutoFormatDisable, Category("Layout"), NotifyParentProperty(true)
		]
		public bool BeginRow {
			// False by default; setting it also raises LayoutChanged, like the span properties.
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}
		[
		DescriptionAttribute("Provides access to the item's caption settings."),
		Category("Layout"), AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty), RefreshProperties(RefreshProperties.All)
		]
		public new BootstrapLayoutItemCaptionSettings CaptionSettings {
			// Re-exposes the inherited settings under the Bootstrap type; the cast depends on
			// CreateCaptionSettings below returning that subtype, and any other settings type
			// would cause an InvalidCastException.
			get { return (BootstrapLayoutItemCaptionSettings)base.CaptionSettings; }
		}
		[
		DescriptionAttribute("Provides access to the help text settings within a layout item."),
		Category("Layout"), AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty), RefreshProperties(RefreshProperties.All)
		]
		public new BootstrapLayoutItemHelpTextSettings HelpTextSettings {
			// Same typed view as CaptionSettings, relying on CreateHelpTextSettings for the
			// subtype.
			get { return (BootstrapLayoutItemHelpTextSettings)base.HelpTextSettings; }
		}
		#region CssClasses
		[
		DescriptionAttribute("Provides access to CSS classes applied to visual elements of a Form Layout item."),
		Category("Appearance"),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty)
		]
		public virtual BootstrapFormLayoutItemCssClasses CssClasses {
			get {
				// Lazy creation: the first read creates an empty collection, including the reads
				// in Assign and GetStateManagedObjects.
				if(cssClasses == null)
					cssClasses = new BootstrapFormLayoutItemCssClasses();
				return cssClasses;
			}
		}
		#endregion
		#region Hidden properties
		/// <summary>
		/// Members in this region are inherited styling and sizing properties hidden from the
		/// property grid, IntelliSense and designer serialization; reads and writes still pass
		/// straight through to the base.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Drawing.Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		/// <summary>
		/// Declared with new rather than override, because the base CssClass is not overridable
		/// here; CssClasses is the visible way to set classes on this item.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Paddings Paddings { get { return base.Paddings; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutItemCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutItemCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutItemCellStyle NestedControlCellStyle { get { return base.NestedControlCellStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override TabImageProperties TabImage { get { return base.TabImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SpanRules SpanRules { get { return base.SpanRules; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override int RowSpan {
			get { return base.RowSpan; }
			set { base.RowSpan = value; }
		}
		/// <summary>
		/// By the component-model ShouldSerialize convention, returning false keeps RowSpan out of
		/// persisted markup; the same pattern follows for VerticalAlign, Height and Width.
		/// </summary>
		protected bool ShouldSerializeRowSpan() { return false; }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override FormLayoutVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
			set { base.VerticalAlign = value; }
		}
		protected bool ShouldSerializeVerticalAlign() { return false; }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		protected bool ShouldSerializeHeight() { return false; }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		protected bool ShouldSerializeWidth() { return false; }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColSpan {
			// ColSpan is an alias of ColumnSpan, so both read and write through ColSpanMd.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColumnSpan {
			// Example: with ColSpanMd 0 this returns DefaultColSpanMd, which is 6; with ColSpanMd
			// 3 it returns 3.
			get { return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			// Writes only while ColSpanMd is still 0, so an explicit ColSpanMd wins. Example:
			// ColumnSpan = 4 on a fresh item sets ColSpanMd to 4, range-checked 0–12, and a later
			// ColumnSpan = 8 is ignored because ColSpanMd is now 4. Assigning 0 leaves ColSpanMd
			// at 0.
			set { if(ColSpanMd == 0) ColSpanMd = value; }
		}
		#endregion Hidden properties
		/// <summary>
		/// Fallback span that ColumnSpan uses when ColSpanMd is 0.
		/// </summary>
		int IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 6; } }
		/// <summary>
		/// These explicit interface members pass the positions from the typed settings objects to
		/// code that works through IBootstrapLayoutItem.
		/// </summary>
		BootstrapLayoutItemHelpTextPosition IBootstrapLayoutItem.HelpTextPosition { get { return HelpTextSettings.Position; } }
		BootstrapLayoutItemCaptionPosition IBootstrapLayoutItem.CaptionPosition { get { return CaptionSettings.Position; } }
		/// <summary>
		/// The cast in CaptionSettings depends on this returning the Bootstrap subtype;
		/// HelpTextSettings depends on CreateHelpTextSettings in the same way.
		/// </summary>
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			return new BootstrapLayoutItemCaptionSettings(this);
		}
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}
		/// <summary>
		/// Copies base state first. It then copies the spans, BeginRow and CSS classes, but only
		/// when the source implements IBootstrapLayoutItem; from other sources these keep their
		/// current values. Each span setter range-checks again and raises LayoutChanged, so one
		/// Assign raises it several times.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			if(source is IBootstrapLayoutItem) {
				IBootstrapLayoutItem sourceItem = (IBootstrapLayoutItem)source;
				ColSpanXl = sourceItem.ColSpanXl;
				ColSpanLg = sourceItem.ColSpanLg;
				ColSpanMd = sourceItem.ColSpanMd;
				ColSpanSm = sourceItem.ColSpanSm;
				ColSpanXs = sourceItem.ColSpanXs;
				BeginRow = sourceItem.BeginRow;
				CssClasses.Assign(sourceItem.CssClasses);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses to the base list so its state is tracked with the item's; the getter
			// creates the collection if none exists yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
	}
}
