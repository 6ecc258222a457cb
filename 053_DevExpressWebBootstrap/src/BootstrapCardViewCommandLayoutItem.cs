/*
 * Defines a card view command layout item for the Bootstrap form layout. It replaces the single
 * column span with five per-breakpoint spans, each limited to 0 through 12 and kept in the base
 * property state. The inherited ColumnSpan and ColSpan are rerouted onto the medium span, so code
 * written against the base item reads and writes ColSpanMd. Caption, help text and custom-button
 * objects are built through factory overrides as Bootstrap subtypes, which lets the re-declared
 * properties cast the base values. Styling members with no Bootstrap use are hidden from designers
 * and serialization but still forward to the base, and CSS classes are created lazily and joined
 * to view state tracking.
 */
using System.Web.UI;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI.WebControls;

using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Implements both Bootstrap layout interfaces so Bootstrap layout code can read spans, caption
	/// position and help text position without knowing the concrete card view type.
	/// </summary>
	public class BootstrapCardViewCommandLayoutItem : CardViewCommandLayoutItem, IBootstrapLayoutItem, IBootstrapLayoutItemBase {
		/// <summary>
		/// Stays null until the CssClasses getter first runs; Assign and GetStateManagedObjects
		/// both go through that getter, so either one creates it.
		/// </summary>
		BootstrapFormLayoutItemCssClasses cssClasses;
		public BootstrapCardViewCommandLayoutItem()
			: base() {
		}
		/// <summary>
		/// Chains to the parameterless constructor so base setup is finished before the caption and
		/// name are stored.
		/// </summary>
		public BootstrapCardViewCommandLayoutItem(string caption, string name) :
			this() {
			this.Caption = caption;
			this.Name = name;
		}

		[AutoFormatEnable, NotifyParentProperty(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution less than 576px.")]
		public int ColSpanXs {
			// Zero, the default, means no span is set for this breakpoint; the value is read from
			// the base property state under this key.
			get { return base.GetIntProperty("ColSpanXs", 0); }
			set {
				// Checks the value against the 0 to 12 range before it is stored and before the
				// layout is told to change.
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				base.SetIntProperty("ColSpanXs", 0, value);
				// Each span setter notifies the layout, so Assign raises one change per copied
				// span rather than a single one at the end.
				LayoutChanged();
			}
		}
		[AutoFormatEnable, NotifyParentProperty(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 576px.")]
		public int ColSpanSm {
			get { return base.GetIntProperty("ColSpanSm", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				base.SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentProperty(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 768px.")]
		public int ColSpanMd {
			// Besides its own breakpoint, this value also backs ColumnSpan and ColSpan below, so
			// changing it changes what base layout code sees as the span.
			get { return base.GetIntProperty("ColSpanMd", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				base.SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}
		[AutoFormatEnable, NotifyParentProperty(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 992px.")]
		public int ColSpanLg {
			get { return base.GetIntProperty("ColSpanLg", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				base.SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentProperty(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 1200px.")]
		public int ColSpanXl {
			get { return base.GetIntProperty("ColSpanXl", 0); }
			set {
				CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				base.SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}
		[NotifyParentProperty(true)]
		[AutoFormatDisable]
		[DefaultValue(false)]
		[Category("Layout")]
		[Description("Specifies whether a command layout item should be rendered within a new row.")]
		public bool BeginRow {
			// Stored with default false, so only items explicitly set to start a row carry a value
			// in property state.
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Category("Layout")]
		[Description("Provides access to the command layout item's caption settings.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[RefreshProperties(RefreshProperties.All)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapLayoutItemCaptionSettings CaptionSettings {
			// The cast holds because CreateCaptionSettings below returns the Bootstrap subtype, so
			// the base property always holds that type.
			get { return (BootstrapLayoutItemCaptionSettings)base.CaptionSettings; }
		}
		[AutoFormatEnable]
		[NotifyParentProperty(true)]
		[Category("Layout")]
		[Description("Provides access to the help text settings within a layout item.")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[RefreshProperties(RefreshProperties.All)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public new BootstrapLayoutItemHelpTextSettings HelpTextSettings {
			// Relies on CreateHelpTextSettings returning the Bootstrap help text type for the cast
			// to succeed.
			get { return (BootstrapLayoutItemHelpTextSettings)base.HelpTextSettings; }
		}

		[PersistenceMode(PersistenceMode.InnerProperty)]
		[AutoFormatEnable]
		[Category("Appearance")]
		[Description("Provides access to CSS classes applied to visual elements of a Form Layout item.")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual new BootstrapFormLayoutItemCssClasses CssClasses {
			get {
				// Created on first read rather than in the constructor; the instance is then
				// reused, so Assign copies into it instead of replacing it.
				if(cssClasses == null) {
					cssClasses = new BootstrapFormLayoutItemCssClasses();
				}
				return cssClasses;
			}
		}
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Data")]
		[Description("Gets the collection of custom buttons.")]
		[TypeConverter(typeof(DevExpress.Utils.Design.UniversalCollectionTypeConverter))]
		[NotifyParentProperty(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[AutoFormatDisable, MergableProperty(false)]
		public new BootstrapCardViewCustomCommandButtonCollection CustomButtons {
			// Valid only because CreateCustomButtons returns the Bootstrap collection type, which
			// the base stores as its custom buttons.
			get { return (BootstrapCardViewCustomCommandButtonCollection)base.CustomButtons; }
		}

		#region Not supported parameters
		/// <summary>
		/// Members in this region are hidden from the property grid, IntelliSense and designer
		/// serialization, but reading or writing them still reaches the base implementation
		/// unchanged.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Paddings Paddings {
			get { return base.Paddings; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override HelpTextStyle HelpTextStyle {
			get { return base.HelpTextStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override LayoutItemCellStyle NestedControlCellStyle {
			get { return base.NestedControlCellStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override LayoutGroupCellStyle ParentContainerStyle {
			get { return base.ParentContainerStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TabImageProperties TabImage {
			get { return base.TabImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int RowSpan {
			get { return base.RowSpan; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override SpanRules SpanRules {
			get { return base.SpanRules; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColSpan {
			// Routes the base ColSpan through ColumnSpan, so both names share the medium-span
			// rules below.
			get { return ColumnSpan; }
			set { ColumnSpan = value; }
		}
		#endregion

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int ColumnSpan {
			// Falls back to the interface default when no medium span is set: with ColSpanMd 0
			// this returns 12, and with ColSpanMd 4 it returns 4.
			get { return ColSpanMd > 0 ? ColSpanMd : ((IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			// Writes only while ColSpanMd is still 0, so an explicit medium span wins: setting 6
			// on an unset item stores 6, and a later set of 4 is ignored.
			set { if(ColSpanMd == 0) ColSpanMd = value; }
		}

		#region IBootstrapLayoutItemBase Members
		int IBootstrapLayoutItemBase.DefaultColSpanMd {
			// Returns 12, the top of the allowed span range, so an item with no medium span fills
			// the full 12-column row.
			get { return 12; }
		}
		BootstrapLayoutItemHelpTextPosition IBootstrapLayoutItem.HelpTextPosition {
			// Reads through the re-declared HelpTextSettings, which is the Bootstrap subtype
			// carrying a Position value.
			get { return HelpTextSettings.Position; }
		}
		BootstrapLayoutItemCaptionPosition IBootstrapLayoutItem.CaptionPosition {
			// Exposes the caption position from the Bootstrap caption settings to layout code that
			// works through the interface.
			get { return CaptionSettings.Position; }
		}
		#endregion
		/// <summary>
		/// Overrides the base factory so the caption settings object is the Bootstrap type the
		/// CaptionSettings cast expects.
		/// </summary>
		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			return new BootstrapLayoutItemCaptionSettings(this);
		}

		/// <summary>
		/// Supplies the Bootstrap help text settings that the HelpTextSettings property casts to.
		/// </summary>
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}
		#region CustomButton

		/// <summary>
		/// Supplies the Bootstrap button collection, owned by this item, that the CustomButtons
		/// property casts to.
		/// </summary>
		protected override CardViewCustomCommandButtonCollection CreateCustomButtons() {
			return new BootstrapCardViewCustomCommandButtonCollection(this);
		}
		#endregion

		public override void Assign(CollectionItem source) {
			// Runs the base copy first so the Bootstrap-only values below are applied on top of
			// the shared settings.
			base.Assign(source);
			// A source of any other item type copies only base settings, and the spans, BeginRow
			// and CSS classes keep their current values.
			var item = source as BootstrapCardViewCommandLayoutItem;
			if(item != null) {
				this.ColSpanXl = item.ColSpanXl;
				this.ColSpanLg = item.ColSpanLg;
				this.ColSpanMd = item.ColSpanMd;
				this.ColSpanSm = item.ColSpanSm;
				this.ColSpanXs = item.ColSpanXs;
				this.BeginRow = item.BeginRow;
				// Copies into this item's own CssClasses instance, creating it if needed, rather
				// than sharing the source's object.
				this.CssClasses.Assign(item.CssClasses);
			}
		}

		protected override IStateManager[] GetStateManagedObjects() {
			// Reading CssClasses here creates it if absent, so the CSS class settings always join
			// base objects in view state save, load and tracking.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}
	}
}
