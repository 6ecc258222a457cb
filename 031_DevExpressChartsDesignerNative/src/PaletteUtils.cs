/*
 * Builds preview images for the predefined chart palettes. It finds the palette types by
 * reflection in the charts assembly, creates each one, and draws its colors as a row of filled
 * rectangles. Each drawing becomes a frozen DrawingImage paired with its palette in the returned
 * list.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using DevExpress.Xpf.Charts;
using System.Windows.Media;
using System.Windows;
namespace DevExpress.Charts.Designer.Native {
    public struct PaletteImage {
        private readonly Palette palette;
        private readonly DrawingImage image;
        public Palette Palette { get { return palette; } }
        public DrawingImage Image { get { return image; } }
        public PaletteImage(Palette palette, DrawingImage image) {
            this.palette = palette;
            this.image = image;
        }
    }
    public static class PaletteUtils {
        public static IEnumerable<PaletteImage> GeneratePaletteImages(double indent, Size colorElementSize) {
            var list = new List<PaletteImage>();
            // Only non-abstract subclasses are taken, because each is created through its
            // parameterless constructor below.
            var types =
                from type in Assembly.GetAssembly(typeof(ChartControl)).GetTypes()
                where type.IsSubclassOf(typeof(PredefinedPalette)) && !type.IsAbstract
                select type;
            foreach (var type in types) {
                var palette = (PredefinedPalette)Activator.CreateInstance(type);
                var drawingGroup = new DrawingGroup();
                for (int i = 0; i < palette.Count; i++) {
                    Color color = palette[i];
                    // Swatches step by indent plus width. With indent 2 and width 10, swatch 0
                    // starts at 12 and swatch 1 at 24, which leaves a gap of 2 between them.
                    double left = (i + 1) * indent + (i + 1) * colorElementSize.Width;
                    var rect = new Rect(new Point(left, indent), colorElementSize);
                    var geometry = new RectangleGeometry(rect);
                    var drawing = new GeometryDrawing(new SolidColorBrush(color), new Pen(), geometry);
                    drawingGroup.Children.Add(drawing);
                }
                var drawingImage = new DrawingImage(drawingGroup);
                // Frozen so the finished image is immutable and can be shared across threads.
                drawingImage.Freeze();
                list.Add(new PaletteImage(palette, drawingImage));
            }
            return list;
        }
    }
}
