/*
 * Defines how tree list cells look in exported output. TreeListExportAppearance hides style
 * members that only matter in the browser from IntelliSense, designers and serialization, and some
 * of these setters discard assigned values. It adds an export border width, color and sides, and
 * extends CopyFrom and MergeWith to carry them. TreeListExportSystemStyles is the built-in set:
 * its constructor fills in colors and paddings for the default, header, indent, preview, footer,
 * group footer and hyperlink styles.
 */
namespace DevExpress.Web.ASPxTreeList {
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Web.UI;
	using System.Web.UI.WebControls;

	using DevExpress.Web;
	using DevExpress.Web.Internal;
	using DevExpress.XtraPrinting;
	using System.Security.Permissions;

	public class TreeListExportAppearance : AppearanceStyle {
		/// <summary>
		/// Overrides like this one only return the base value; their purpose is the attributes that
		/// hide the member.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override AppearanceSelectedStyle HoverStyle {
			get { return base.HoverStyle; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string CssClass {
			get { return base.CssClass; }
			set { }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit ImageSpacing {
			get { return base.ImageSpacing; } 
			set { }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit Spacing {
			get { return base.Spacing; } 
			set { }
		}
		[DefaultValue(1), NotifyParentProperty(true), AutoFormatEnable,
		DescriptionAttribute("Gets or sets the border width.")]
		public int BorderWidth {
			// The width is stored directly in view state with a default of 1; a negative value is
			// stored as 0, e.g. -3 becomes 0.
			get { return ViewStateUtils.GetIntProperty(ViewState, "BorderWidth", 1); }
			set {
				if(value < 0) value = 0;
				ViewStateUtils.SetIntProperty(ViewState, "BorderWidth", 1, value);
			}
		}
		[NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the border color.")]
		public Color BorderColor {
			// There is no separate key for the color: it reads and writes the Border object's
			// color, so it shares storage with the hidden Border property.
			get { return Border.BorderColor; }
			set { Border.BorderColor = value; }
		}
		[DefaultValue(BorderSide.All), NotifyParentProperty(true), AutoFormatEnable,
		DescriptionAttribute("Gets or sets a value that specifies which border sides are to be drawn.")]
		public BorderSide BorderSides {
			get { return (BorderSide)ViewStateUtils.GetEnumProperty(ViewState, "BorderSides", BorderSide.All); }
			set { ViewStateUtils.SetEnumProperty(ViewState, "BorderSides", BorderSide.All, value); }
		}
		/// <summary>
		/// The base copy runs first. Width and sides are then always taken from an export
		/// appearance source, but the color is taken only when the source has one set, so an unset
		/// source color keeps this style's color.
		/// </summary>
		public override void CopyFrom(Style style) {
			base.CopyFrom(style);
			TreeListExportAppearance appearance = style as TreeListExportAppearance;
			if(appearance == null)
				return;
			BorderWidth = appearance.BorderWidth;
			BorderSides = appearance.BorderSides;
			if(!(appearance.BorderColor.Equals(Color.Empty)))
				BorderColor = appearance.BorderColor;
		}
		/// <summary>
		/// Width and sides are overwritten from the source even when merging. The color is filled
		/// in only when this style has none, so a color already set here wins over the source.
		/// </summary>
		public override void MergeWith(Style style) {
			base.MergeWith(style);
			TreeListExportAppearance appearance = style as TreeListExportAppearance;
			if(appearance == null)
				return;
			BorderWidth = appearance.BorderWidth;
			BorderSides = appearance.BorderSides;
			if(BorderColor.Equals(Color.Empty))
				BorderColor = appearance.BorderColor;
		}
	}
	public class TreeListExportSystemStyles : TreeListExportStyles {
		public TreeListExportSystemStyles(IPropertiesOwner owner)
			: base(owner) {
			// The default style gives a white background, black text, a dark gray border, 2-pixel
			// horizontal padding and 1-pixel vertical padding.
			Default.BackColor = Color.White;
			Default.ForeColor = Color.Black;
			Default.BorderColor = Color.DarkGray;
			Default.Paddings.PaddingLeft = Default.Paddings.PaddingRight = Unit.Pixel(2);
			Default.Paddings.PaddingTop = Default.Paddings.PaddingBottom = Unit.Pixel(1);
			// Header and Footer use the same gray value, GroupFooter and Preview use lighter ones,
			// and Indent is transparent so that the row background shows through.
			Header.BackColor = Color.FromArgb(0xBE, 0xBE, 0xBE);
			Indent.BackColor = Color.Transparent;
			Preview.BackColor = Color.FromArgb(0xF2, 0xF2, 0xF2);
			Preview.ForeColor = Color.FromArgb(0x7F, 0x7F, 0x7F);
			Footer.BackColor = Color.FromArgb(0xBE, 0xBE, 0xBE);
			GroupFooter.BackColor = Color.FromArgb(0xE0, 0xE0, 0xE0);
			// Hyperlinks are exported as blue underlined text.
			HyperLink.ForeColor = Color.Blue;
			HyperLink.Font.Underline = true;
		}
	}
}
