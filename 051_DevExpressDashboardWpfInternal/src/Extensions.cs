/*
 * Extension methods that turn dashboard enums, fonts and sizes into their WPF equivalents for
 * rendering. Most use fixed switch mappings, ToEnum and ToChartSeriesType match enum members by
 * name, and ToFontSize converts points to device-independent pixels.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using System;
using System.Drawing;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

namespace DevExpress.DashboardWpf.Internal {
    public static class Extensions {
        public static TTarget ToEnum<TSource, TTarget>(this TSource source) {
            // Matches by member name, so a source member named Horizontal parses to the target's
            // Horizontal. If the source value has no name, or the target has no member of that
            // name, an exception is thrown.
            return (TTarget)Enum.Parse(typeof(TTarget), Enum.GetName(typeof(TSource), source));
        }
        public static Orientation ToOrientation(this DashboardLayoutGroupOrientation orientation) {
            switch(orientation) {
                case DashboardLayoutGroupOrientation.Horizontal:
                    return Orientation.Horizontal;
                // Every value other than Horizontal, Vertical included, maps to Vertical.
                default:
                    return Orientation.Vertical;
            }
        }
        public static HorizontalAlignment ToHorizontalAlignment(this ImageHorizontalAlignment alignment) {
            switch (alignment) {
                case ImageHorizontalAlignment.Center:
                    return HorizontalAlignment.Center;
                case ImageHorizontalAlignment.Left:
                    return HorizontalAlignment.Left;
                case ImageHorizontalAlignment.Right:
                    return HorizontalAlignment.Right;
                // Any value not listed falls back to Stretch.
                default:
                    return HorizontalAlignment.Stretch;
            }
        }
        public static VerticalAlignment ToVerticalAlignment(this ImageVerticalAlignment alignment) {
            switch (alignment) {
                case ImageVerticalAlignment.Bottom:
                    return VerticalAlignment.Bottom;
                case ImageVerticalAlignment.Center:
                    return VerticalAlignment.Center;
                case ImageVerticalAlignment.Top:
                    return VerticalAlignment.Top;
                default:
                    return VerticalAlignment.Stretch;
            }
        }
        public static Stretch ToStretch(this ImageSizeMode sizeMode) {
            switch (sizeMode) {
                case ImageSizeMode.Clip:
                    // Clip keeps the image at its natural size. Zoom and Squeeze both map to
                    // Uniform, so they look the same here.
                    return Stretch.None;
                case ImageSizeMode.Zoom:
                    return Stretch.Uniform;
                case ImageSizeMode.Stretch:
                    return Stretch.Fill;
                case ImageSizeMode.Squeeze:
                    return Stretch.Uniform;
                default:
                    // An unlisted size mode throws rather than choosing a default.
                    throw new NotSupportedException("sizeMode");
            }
        }
        public static Typeface ToTypeface(this Font f) {
            var family = new System.Windows.Media.FontFamily(f.Name);
            // Italic and Bold are read as flags, so a combined Bold|Italic style gives a bold italic face.
            var typeFace = new Typeface(family, f.Italic ? FontStyles.Italic : FontStyles.Normal, f.Bold ? FontWeights.Bold : FontWeights.Normal, FontStretches.Normal);
            return typeFace;
        }
        public static double ToFontSize(this Font font) {
            // Treats Size as points at 96 pixels per 72 points, so 12 points gives 16.
            return font.Size * 96f / 72d;
        }
        public static ChartSeriesType ToChartSeriesType(this ChartSeriesViewModelType seriesType) {
            string typeString = Enum.GetName(typeof(ChartSeriesViewModelType), seriesType);
            ChartSeriesType result;
            // If the name is missing from ChartSeriesType, TryParse fails silently and the result
            // is that enum's default value.
            Enum.TryParse(typeString, out result);
            return result;
        }
    }
}
