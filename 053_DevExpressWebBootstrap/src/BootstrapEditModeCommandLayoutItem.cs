/*
 * An edit-mode command item for a Bootstrap form layout, placed through column spans for five
 * screen widths and an optional row break. Each span is kept in the property bag as a value from 0
 * to 12, where 0 means unset, and each setter calls LayoutChanged after storing. The legacy
 * ColumnSpan and ColSpan map onto ColSpanMd, and ColSpanMd falls back to 12 when unset. Base
 * styling and sizing properties are hidden from designers and from serialization, so Bootstrap CSS
 * classes are the way to style the item. Assign and view-state tracking both include the new spans
 * and CssClasses.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapEditModeCommandLayoutItem : EditModeCommandLayoutItem, Internal.IBootstrapLayoutItem, Internal.IBootstrapLayoutItemBase {
		/// <summary>
		/// Backing field for CssClasses; it stays null until the getter first runs, so read it
		/// through the property.
		/// </summary>
		BootstrapFormLayoutItemCssClasses cssClasses;

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies the number of virtual columns a command layout item occupies on screens with a resolution less than 576px.")]
		public int ColSpanXs {
			// 0 is the default and means no span is set at this breakpoint.
			get { return GetIntProperty("ColSpanXs", 0); }
			set {
				// The value is checked against 0 to 12, the span of the Bootstrap twelve-column
				// grid, before it reaches the property bag.
				Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXs");
				SetIntProperty("ColSpanXs", 0, value);
				// The owning layout is notified only after the new value is stored, so a re-layout
				// reads the new span.
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies the number of virtual columns a command layout item occupies on screens with a resolution bigger than or equal to 576px.")]
		public int ColSpanSm {
			get { return GetIntProperty("ColSpanSm", 0); }
			set {
				Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanSm");
				SetIntProperty("ColSpanSm", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies the number of virtual columns a command layout item occupies on screens with a resolution bigger than or equal to 768px.")]
		public int ColSpanMd {
			get { return GetIntProperty("ColSpanMd", 0); }
			set {
				Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanMd");
				SetIntProperty("ColSpanMd", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies the number of virtual columns a command layout item occupies on screens with a resolution greater than or equal to 992px.")]
		public int ColSpanLg {
			get { return GetIntProperty("ColSpanLg", 0); }
			set {
				Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanLg");
				SetIntProperty("ColSpanLg", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(0)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 1200px.")]
		public int ColSpanXl {
			get { return GetIntProperty("ColSpanXl", 0); }
			set {
				Web.Internal.CommonUtils.CheckValueRange(value, 0, 12, "ColSpanXl");
				SetIntProperty("ColSpanXl", 0, value);
				LayoutChanged();
			}
		}

		[AutoFormatDisable, NotifyParentPropertyAttribute(true)]
		[DefaultValue(false)]
		[Category("Layout")]
		[DescriptionAttribute("Specifies whether a command layout item should be rendered within a new row.")]
		public bool BeginRow {
			// When true, the item starts a new row instead of following the previous item on the
			// same row.
			get { return GetBoolProperty("BeginRow", false); }
			set {
				SetBoolProperty("BeginRow", false, value);
				LayoutChanged();
			}
		}

		[NotifyParentProperty(true), AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty), RefreshProperties(RefreshProperties.All)]
		[Category("Layout")]
		[DescriptionAttribute("Provides access to the command layout item's caption settings.")]
		public new BootstrapLayoutItemCaptionSettings CaptionSettings { get { return (BootstrapLayoutItemCaptionSettings)base.CaptionSettings; } }
		[AutoFormatEnable, NotifyParentPropertyAttribute(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty), RefreshProperties(RefreshProperties.All)]
		[Category("Layout")]
		[DescriptionAttribute("Provides access to the help text settings within a layout item.")]
		public new BootstrapLayoutItemHelpTextSettings HelpTextSettings { get { return (BootstrapLayoutItemHelpTextSettings)base.HelpTextSettings; } }
		[AutoFormatEnable]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Category("Appearance")]
		[DescriptionAttribute("Provides access to CSS classes applied to the layout item's visual elements.")]
		public virtual new BootstrapFormLayoutItemCssClasses CssClasses {
			get {
				// Created on first access, so the getter never returns null.
				if(cssClasses == null)
					cssClasses = new BootstrapFormLayoutItemCssClasses();
				return cssClasses;
			}
		}

		/// <summary>
		/// This and the overrides below only pass through to the base, but their attributes hide
		/// them from the property grid, IntelliSense and markup serialization, because Bootstrap
		/// items are styled through CssClasses.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override System.Drawing.Color BackColor { get { return base.BackColor; } set { base.BackColor = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override BorderWrapper Border { get { return base.Border; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderTop { get { return base.BorderTop; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Paddings Paddings { get { return base.Paddings; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override LayoutItemCellStyle NestedControlCellStyle { get { return base.NestedControlCellStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override LayoutGroupCellStyle ParentContainerStyle { get { return base.ParentContainerStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override TabImageProperties TabImage { get { return base.TabImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override SpanRules SpanRules { get { return base.SpanRules; } }

		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override int RowSpan { get { return base.RowSpan; } set { base.RowSpan = value; } }
		/// <summary>
		/// Returning false keeps RowSpan out of persisted markup even when it differs from its
		/// default; VerticalAlign, Height and Width below do the same.
		/// </summary>
		protected new bool ShouldSerializeRowSpan() { return false; }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override FormLayoutVerticalAlign VerticalAlign { get { return base.VerticalAlign; } set { base.VerticalAlign = value; } }
		protected new bool ShouldSerializeVerticalAlign() { return false; }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override System.Web.UI.WebControls.Unit Height { get { return base.Height; } set { base.Height = value; } }
		protected new bool ShouldSerializeHeight() { return false; }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override System.Web.UI.WebControls.Unit Width { get { return base.Width; } set { base.Width = value; } }
		protected new bool ShouldSerializeWidth() { return false; }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override int ColSpan { get { return ColumnSpan; } set { ColumnSpan = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override int ColumnSpan {
			// Example: with ColSpanMd 0 the result is the interface default of 12, a full row;
			// with ColSpanMd 6 the result is 6.
			get { return ColSpanMd > 0 ? ColSpanMd : ((Internal.IBootstrapLayoutItemBase)this).DefaultColSpanMd; }
			set {
				// Writes only while ColSpanMd is unset, so an explicit ColSpanMd wins. With
				// ColSpanMd 4, setting ColumnSpan to 8 leaves 4. The write goes through the
				// ColSpanMd setter, so its 0–12 check applies.
				if(ColSpanMd == 0) ColSpanMd = value;
			}
		}

		protected override LayoutItemCaptionSettings CreateCaptionSettings() {
			// Supplies the Bootstrap subclass that the new CaptionSettings property casts to.
			return new BootstrapLayoutItemCaptionSettings(this);
		}
		protected override LayoutItemHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapLayoutItemHelpTextSettings(this);
		}

		public override void Assign(CollectionItem source) {
			// The base state is copied first. The Bootstrap spans, BeginRow and CSS classes are
			// copied only when the source is the same type, so any other source supplies just the
			// base state.
			base.Assign(source);
			BootstrapEditModeCommandLayoutItem src = source as BootstrapEditModeCommandLayoutItem;
			if(src != null) {
				ColSpanXl = src.ColSpanXl;
				ColSpanLg = src.ColSpanLg;
				ColSpanMd = src.ColSpanMd;
				ColSpanSm = src.ColSpanSm;
				ColSpanXs = src.ColSpanXs;
				BeginRow = src.BeginRow;
				// Assigns into this item's own CssClasses instance instead of taking the source's
				// reference.
				CssClasses.Assign(src.CssClasses);
			}
		}

		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses to the objects whose view state is tracked and saved with the item,
			// so class changes made at run time survive postbacks.
			return Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), CssClasses);
		}

		/// <summary>
		/// 12 fills the whole row at the medium breakpoint when no ColSpanMd is set.
		/// </summary>
		int Internal.IBootstrapLayoutItemBase.DefaultColSpanMd { get { return 12; } }
		/// <summary>
		/// Lets internal Bootstrap layout code read help text and caption positions through the
		/// interface.
		/// </summary>
		BootstrapLayoutItemHelpTextPosition Internal.IBootstrapLayoutItem.HelpTextPosition { get { return HelpTextSettings.Position; } }
		BootstrapLayoutItemCaptionPosition Internal.IBootstrapLayoutItem.CaptionPosition { get { return CaptionSettings.Position; } }
	}
}
