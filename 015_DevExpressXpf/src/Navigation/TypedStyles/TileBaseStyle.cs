using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.Navigation;
using DevExpress.Xpf.Navigation.Internal;
namespace DevExpress.Xpf.Navigation.TypedStyles {
	/// <summary>
	/// Typed style for the shared tile base. TileSelectorItemStyle derives from it, so these glyph
	/// and size setters are inherited by selector-item styles.
	/// </summary>
	public class TileBaseStyle : ClickableBaseStyle {
		/// <summary>
		/// Targets TileBase; derived styles replace this with their concrete tile type so setters
		/// apply to that control.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TileBase); }
		/// <summary>
		/// Gets or sets the horizontal alignment of the main glyph within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "HorizontalTileGlyphAlignment")]
		public HorizontalAlignment HorizontalTileGlyphAlignment { get { return GetValue<HorizontalAlignment>(TileBase.HorizontalTileGlyphAlignmentProperty, typeof(TileBase)); } set { SetValue(TileBase.HorizontalTileGlyphAlignmentProperty, value); } }
		/// <summary>
		/// Markup-extension form of the horizontal glyph alignment, writing the same dependency
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "HorizontalTileGlyphAlignment")]
		public MarkupExtension HorizontalTileGlyphAlignment_Source { get { return GetSource_(TileBase.HorizontalTileGlyphAlignmentProperty); } set { SetSource(TileBase.HorizontalTileGlyphAlignmentProperty, value); } }
		/// <summary>
		/// Gets or sets the size of the Tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "Size")]
		public TileSize Size { get { return GetValue<TileSize>(TileBase.SizeProperty, typeof(TileBase)); } set { SetValue(TileBase.SizeProperty, value); } }
		/// <summary>
		/// Lets the tile Size come from a binding or resource instead of a fixed TileSize value.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "Size")]
		public MarkupExtension Size_Source { get { return GetSource_(TileBase.SizeProperty); } set { SetSource(TileBase.SizeProperty, value); } }
		/// <summary>
		/// Gets or sets the main glyph that is displayed within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "TileGlyph")]
		public ImageSource TileGlyph { get { return GetValue<ImageSource>(TileBase.TileGlyphProperty, typeof(TileBase)); } set { SetValue(TileBase.TileGlyphProperty, value); } }
		/// <summary>
		/// Lets the glyph image be supplied through a resource or binding rather than a literal
		/// ImageSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "TileGlyph")]
		public MarkupExtension TileGlyph_Source { get { return GetSource_(TileBase.TileGlyphProperty); } set { SetSource(TileBase.TileGlyphProperty, value); } }
		/// <summary>
		/// Gets or sets the vertical alignment of the main glyph within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "VerticalTileGlyphAlignment")]
		public VerticalAlignment VerticalTileGlyphAlignment { get { return GetValue<VerticalAlignment>(TileBase.VerticalTileGlyphAlignmentProperty, typeof(TileBase)); } set { SetValue(TileBase.VerticalTileGlyphAlignmentProperty, value); } }
		/// <summary>
		/// Markup-extension form of the vertical glyph alignment, writing the same dependency
		/// property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "VerticalTileGlyphAlignment")]
		public MarkupExtension VerticalTileGlyphAlignment_Source { get { return GetSource_(TileBase.VerticalTileGlyphAlignmentProperty); } set { SetSource(TileBase.VerticalTileGlyphAlignmentProperty, value); } }
	}
}
