/*
 * Defines a form layout item for Bootstrap rendering. It stores a column span for each screen size
 * as an integer property, where 0 means unset, along with a row-break flag and CSS class settings.
 * The table-style appearance members of the base item are hidden from designers and IntelliSense.
 * Factory overrides make the base class build Bootstrap caption and help-text settings, which the
 * typed CaptionSettings and HelpTextSettings properties then cast back. The inherited
 * ColumnSpan/ColSpan pair is mapped onto ColSpanMd. Assign and the view-state object list carry
 * the Bootstrap-only state alongside the base state.
 */
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapLayoutItem : LayoutItem, IBootstrapLayoutItem, IBootstrapLayoutItemBase {
		/// <summary>
		/// Backing field for CssClasses; it stays null until that property is first read.
		/// </summary>
		BootstrapFormLayoutItemCssClasses cssClasses;
		public BootstrapLayoutItem() : base() { }
		/// <summary>
		/// Chains to the parameterless constructor first, then sets Caption and Name through their
		/// inherited setters.
		/// </summary>
		public BootstrapLayoutItem(string caption, string name) : this() {
			this.Caption = caption;
			this.Name = name;
		}
		#region Hidden props
		/// <summary>
		/// Hidden from designers and serialization; reads and writes go straight through
		/// ColumnSpan, so both names share one value.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never), Browsable(false)
		]
		public override int ColSpan { get { return ColumnSpan; } set { ColumnSpan = value; } }
		/// <summary>
		/// Inherited column span mapped onto the medium-screen span, so only ColSpanMd is ever
		/// persisted.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never), Browsable(false)
		]
		public override int ColumnSpan {
			// With ColSpanMd unset (0) the getter falls back to DefaultColSpanMd, which is 6; with
			// ColSpanMd = 4 it returns 4.
			get { return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			// Writes only while ColSpanMd is still 0. Setting ColumnSpan = 4 on a fresh item
			// stores ColSpanMd = 4, but a later ColumnSpan = 8 is ignored because ColSpanMd is no
			// longer 0.
			set { if(ColSpanMd == 0) ColSpanMd = value; }
		}
		/// <summary>
		/// Read-only pass-through kept only to hide the base SpanRules from designers and
		/// IntelliSense.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never), Browsable(false)
		]
		public override SpanRules SpanRules { get { return base.SpanRules; } }
		#endregion
		#region Virtual columns
		/// <summary>
		/// Span for the smallest breakpoint. Like the other four span properties, 0 means unset and
		/// valid values run from 0 to 12. The value is kept in the property store under its own
		/// name.
		/// </summary>
		[
		Category("Layout"),
		DefaultValue(0), DescriptionAttribute("Specifies the number of virtual columns an item occupies on screens with a resolution less than 576px."),
		AutoFormatDisable, NotifyParentProperty(true)
		]
		public int ColSpanXs {
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// The range check runs before the value reaches the property store, and
				// LayoutChanged follows the store.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		DefaultValue(0), DescriptionAttribute("Specifies the number of virtual columns an item occupies on screens with a resolution bigger than or equal to 576px."),
		AutoFormatDisable, NotifyParentProperty(true)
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
		Category("Layout"),
		DefaultValue(0), DescriptionAttribute("Specifies the number of virtual columns a layout item occupies on screens with a resolution bigger than or equal to 768px."),
		AutoFormatDisable, NotifyParentProperty(true)
		]
		public int ColSpanMd {
			// Besides its own breakpoint, this value also backs the inherited ColumnSpan and
			// ColSpan properties.
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[
		Category("Layout"),
		DefaultValue(0), DescriptionAttribute("Specifies the number of virtual columns an item occupies on screens with a resolution bigger than or equal to 992px."),
		AutoFormatDisable, NotifyParentProperty(true)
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
		DefaultValue(0), DescriptionAttribute("Specifies the number of virtual columns an item occupies on screens with a resolution bigger than or equal to 1200px."),
		AutoFormatEnable, NotifyParentProperty(true)
		]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}
		#endregion
		/// <summary>
		/// Row-break flag; like the spans, it calls LayoutChanged after storing so the layout is
		/// told of the change.
		/// </summary>
		[
		Category("Layout"),
		DefaultValue(false), AutoFormatDisable, NotifyParentProperty(true),
		Description("Specifies whether a layout item should be rendered within a new row.")
		]
		public bool BeginRow {
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}

		/// <summary>
		/// Typed view of the base caption settings.
		/// </summary>
		[
		Category("Layout"),
		Description("Provides access to the layout item caption settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), RefreshProperties(RefreshProperties.All),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public new BootstrapLayoutItemCaptionSettings CaptionSettings {
			// The cast holds because CreateCaptionSettings below makes the base create a
			// BootstrapLayoutItemCaptionSettings.
			get { return (BootstrapLayoutItemCaptionSettings)base.CaptionSettings; }
		}

		[
		Category("Layout"),
		Description("Provides access to a layout item's help text settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true), RefreshProperties(RefreshProperties.All),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public new BootstrapLayoutItemHelpTextSettings HelpTextSettings {
			// The cast holds because CreateHelpTextSettings makes the base create a
			// BootstrapLayoutItemHelpTextSettings.
			get { return (BootstrapLayoutItemHelpTextSettings)base.HelpTextSettings; }
		}

		[
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of a Form Layout item."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public virtual BootstrapFormLayoutItemCssClasses CssClasses {
			// Created lazily on first access; later reads return the same instance, which Assign
			// and view state rely on.
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapFormLayoutItemCssClasses();
				return cssClasses;
			}
		}

		/// <summary>
		/// Returns the same collection as LayoutItemNestedControlCollection, exposed under the
		/// ContentCollection name for markup persistence.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Browsable(false),
		AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never), PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new ContentControlCollection ContentCollection { get { return LayoutItemNestedControlCollection; } }
		#region Hidden props
		/// <summary>
		/// Base appearance members hidden from the designer and IntelliSense and excluded from
		/// serialization; each simply forwards to the base implementation.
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
		public string CssClass { get { return base.CssClass; } set { base.CssClass = value; } }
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
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RowSpan { get { return base.RowSpan; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Height { get { return base.Height; } set { base.Height = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Width { get { return base.Width; } set { base.Width = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ContentControlCollection LayoutItemNestedControlCollection { get { return base.LayoutItemNestedControlCollection; } }
		#endregion
		/// <summary>
		/// Factory the base calls for its nested-control collection; this returns the plain
		/// ContentControlCollection bound to the given owner.
		/// </summary>
		protected internal override ContentControlCollection CreateContentControlCollection(Control ownerControl) {
			return new ContentControlCollection(ownerControl);
		}
		protected internal override ContentControl CreateContentControl() {
			return new ContentControl();
		}
		/// <summary>
		/// Supplies the Bootstrap caption settings type that the CaptionSettings property casts to.
		/// </summary>
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			return new BootstrapLayoutItemCaptionSettings(this);
		}
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}
		/// <summary>
		/// Picks the nested editor from the item's DataType through the Bootstrap helper.
		/// </summary>
		protected override Control CreateNestedControl() {
			return BootstrapNestedControlHelper.CreateControlByDataType(DataType);
		}

		/// <summary>
		/// Copies base state first, then the Bootstrap-only state when the source implements
		/// IBootstrapLayoutItem; any other source gets only the base copy. Each span goes through
		/// its public setter, so it is range-checked and calls LayoutChanged once per property.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			IBootstrapLayoutItem src = source as IBootstrapLayoutItem;
			if(src != null) {
				ColSpanXl = src.ColSpanXl;
				ColSpanLg = src.ColSpanLg;
				ColSpanMd = src.ColSpanMd;
				ColSpanSm = src.ColSpanSm;
				ColSpanXs = src.ColSpanXs;
				BeginRow = src.BeginRow;
				// Copies into the existing lazily created instance instead of replacing it.
				CssClasses.Assign(src.CssClasses);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses to the base list so its state takes part in view-state tracking;
			// reading the property here creates it if needed.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
		#region IBootstrapLayoutItem
		/// <summary>
		/// Fallback medium-screen span that ColumnSpan returns while ColSpanMd is 0.
		/// </summary>
		int IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 6; } }
		BootstrapLayoutItemHelpTextPosition IBootstrapLayoutItem.HelpTextPosition {
			get { return HelpTextSettings.Position; }
		}
		BootstrapLayoutItemCaptionPosition IBootstrapLayoutItem.CaptionPosition {
			get { return CaptionSettings.Position; }
		}
		#endregion
	}
}
