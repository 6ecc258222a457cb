using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.Navigation;
using DevExpress.Xpf.Navigation.Internal;
using System.Windows.Controls;
using System.Windows.Media;
namespace DevExpress.Xpf.Navigation.TypedStyles {
	/// <summary>
	/// Trigger counterpart of TileBaseStyle. Beyond the style's four properties it also exposes
	/// ActualTileContent and its template and template selector, which the style class does not
	/// offer; none has a "_Source" form.
	/// </summary>
	public class TileBaseTriggerExtension : ClickableBaseTriggerExtension {
		/// <summary>
		/// Gets or sets the horizontal alignment of the main glyph within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "HorizontalTileGlyphAlignment")]
		public HorizontalAlignment HorizontalTileGlyphAlignment { get { return GetValue<HorizontalAlignment>(TileBase.HorizontalTileGlyphAlignmentProperty, typeof(TileBase)); } set { SetValue(TileBase.HorizontalTileGlyphAlignmentProperty, value); } }
		/// <summary>
		/// Gets or sets the size of the Tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "Size")]
		public TileSize Size { get { return GetValue<TileSize>(TileBase.SizeProperty, typeof(TileBase)); } set { SetValue(TileBase.SizeProperty, value); } }
		/// <summary>
		/// Gets or sets the main glyph that is displayed within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "TileGlyph")]
		public ImageSource TileGlyph { get { return GetValue<ImageSource>(TileBase.TileGlyphProperty, typeof(TileBase)); } set { SetValue(TileBase.TileGlyphProperty, value); } }
		/// <summary>
		/// Gets or sets the vertical alignment of the main glyph within the tile. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "VerticalTileGlyphAlignment")]
		public VerticalAlignment VerticalTileGlyphAlignment { get { return GetValue<VerticalAlignment>(TileBase.VerticalTileGlyphAlignmentProperty, typeof(TileBase)); } set { SetValue(TileBase.VerticalTileGlyphAlignmentProperty, value); } }
		/// <summary>
		/// Gets or sets the actual tile content. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "ActualTileContent")]
		public object ActualTileContent { get { return GetValue<object>(TileBase.ActualTileContentProperty, typeof(TileBase)); } set { SetValue(TileBase.ActualTileContentProperty, value); } }
		/// <summary>
		/// Gets or sets the template applied to the content, which is located by the ActualTileContent property. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "ActualTileContentTemplate")]
		public DataTemplate ActualTileContentTemplate { get { return GetValue<DataTemplate>(TileBase.ActualTileContentTemplateProperty, typeof(TileBase)); } set { SetValue(TileBase.ActualTileContentTemplateProperty, value); } }
		/// <summary>
		/// Gets or sets the template selector for ActualTileContent template. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBase), "ActualTileContentTemplateSelector")]
		public DataTemplateSelector ActualTileContentTemplateSelector { get { return GetValue<DataTemplateSelector>(TileBase.ActualTileContentTemplateSelectorProperty, typeof(TileBase)); } set { SetValue(TileBase.ActualTileContentTemplateSelectorProperty, value); } }
	}
}
