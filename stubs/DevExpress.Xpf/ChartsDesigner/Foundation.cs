// Stand-in for the base pieces of the outside chart designer that fragment 031 builds on: the instance-initializer contract of the
// property grid, the option attributes, the designer's localizer (it has no translations: a string is its identifier's words), glyph
// names, pattern helpers and the pattern editor dialog.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Windows;
using DevExpress.Charts.Designer.Native;
using DevExpress.Xpf.Core;

namespace DevExpress.Mvvm.Native {
    /// <summary>Offers the kinds of object that a collection editor can add, and makes one of the chosen kind.</summary>
    public interface IInstanceInitializer {
        IEnumerable<TypeInfo> Types { get; }
        object CreateInstance(TypeInfo type);
    }
}

namespace DevExpress.Charts.Designer.Native {
    /// <summary>A kind of object offered by an instance initializer, with the name shown for it.</summary>
    public class TypeInfo {
        public TypeInfo(Type type, string name) { Type = type; Name = name; }
        public Type Type { get; private set; }
        public string Name { get; private set; }
        public override string ToString() { return Name; }
    }

    /// <summary>The header that the options panel shows for a property.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class OptionsHeaderAttribute : Attribute {
        public OptionsHeaderAttribute(ChartDesignerStringIDs headerId) { HeaderId = headerId; }
        public ChartDesignerStringIDs HeaderId { get; private set; }
        public string Header { get { return ChartDesignerLocalizer.GetString(HeaderId); } }
    }

    public static class CategoryName {
        public const string Appearance = "Appearance";
        public const string Behavior = "Behavior";
        public const string Data = "Data";
        public const string Layout = "Layout";
        public const string Elements = "Elements";
        public const string Presentation = "Presentation";
    }
    public static class DesignerResLocalizer {
        /// <summary>The description that marks a property for the options panel.</summary>
        public const string PropertyForOptions = "PropertyForOptions";
    }

    /// <summary>The designer's strings. No translations are at hand: a string is the words of its identifier.</summary>
    public static class ChartDesignerLocalizer {
        public static string GetString(ChartDesignerStringIDs id) {
            string name = id.ToString();
            int separator = name.LastIndexOf('_');
            return SplitWords(separator >= 0 ? name.Substring(separator + 1) : name);
        }
        public static string GetLocalizedSeriesTypeName(Type seriesType) {
            return SplitWords(StripSuffix(seriesType.Name, "Series2D", "Series3D", "Series"));
        }
        public static string GetLocalizedDiagramTypeName(Type diagramType) {
            return SplitWords(StripSuffix(diagramType.Name, "Diagram2D", "Diagram3D", "Diagram")) + " Diagram";
        }
        static string StripSuffix(string name, params string[] suffixes) {
            foreach(string suffix in suffixes)
                if(name.EndsWith(suffix, StringComparison.Ordinal) && name.Length > suffix.Length)
                    return name.Substring(0, name.Length - suffix.Length);
            return name;
        }
        internal static string SplitWords(string name) {
            StringBuilder result = new StringBuilder();
            for(int i = 0; i < name.Length; i++) {
                if(i > 0 && char.IsUpper(name[i]) && !char.IsUpper(name[i - 1]))
                    result.Append(' ');
                result.Append(name[i]);
            }
            return result.ToString();
        }
    }

    /// <summary>Names of the images that the designer's tree shows for chart parts.</summary>
    public static class GlyphUtils {
        public static string GetTreeDiagramTypeGlyph(Type diagramType) { return "Tree/Diagram/" + diagramType.Name; }
        public static string GetTreeBarDiagramTypeGlyph(Type diagramType) { return "TreeBar/Diagram/" + diagramType.Name; }
        public static string GetSeriesGlyph(Type seriesType) { return "Series/" + seriesType.Name; }
    }

    public enum DisplayFormatGroupType { General, Number, Currency, Percent, DateTime, Special, Custom }
    /// <summary>One format string offered by the pattern editor.</summary>
    public class DisplayFormatItem {
        public DisplayFormatItem(string value) { Value = value; }
        public string Value { get; private set; }
    }
    /// <summary>Maps the native values of an axis (numbers, dates, categories) to internal numbers and back.</summary>
    public interface IScaleMap {
        double NativeToInternal(object value);
        object InternalToNative(double value);
    }
    /// <summary>The scale map of an axis, by the kind of its arguments (X) or values (Y).</summary>
    public static class ChartDesignerPropertiesProvider {
        public static IScaleMap GetAxisScaleTypeMap(DevExpress.Xpf.Charts.AxisBase axis) {
            DevExpress.Xpf.Charts.Axis2D axis2D = axis as DevExpress.Xpf.Charts.Axis2D;
            return axis2D != null && axis2D.DateTimeScaleOptions != null ? (IScaleMap)new DateTimeScaleMap() : new NumericScaleMap();
        }
        class NumericScaleMap : IScaleMap {
            public double NativeToInternal(object value) { return Convert.ToDouble(value, CultureInfo.InvariantCulture); }
            public object InternalToNative(double value) { return value; }
        }
        class DateTimeScaleMap : IScaleMap {
            public double NativeToInternal(object value) { return ((DateTime)value).ToOADate(); }
            public object InternalToNative(double value) { return DateTime.FromOADate(value); }
        }
    }
    public static class PatternUtils {
        /// <summary>The short date and time formats offered before the culture's own patterns.</summary>
        public static IEnumerable<string> GetCustomDateTimeFormats() {
            return new[] { "d", "D", "t", "T", "f", "F", "g", "G", "M", "Y", "yyyy", "MMMM", "MMM", "dd", "HH:mm", "HH:mm:ss" };
        }
    }
    /// <summary>The placeholders a text pattern of a chart part may hold, and sample values for them.</summary>
    public static class PatternEditorUtils {
        public static string[] GetAvailablePlaceholders(object chartElement, string propertyPath) {
            List<string> result = new List<string> { "{A}", "{V}" };
            if(chartElement is DevExpress.Xpf.Charts.PieSeries) result.AddRange(new[] { "{VP}", "{TV}" });
            if(chartElement is DevExpress.Xpf.Charts.Series) result.Add("{S}");
            return result.ToArray();
        }
        public static Dictionary<string, object> CreatePatternValuesSource(object chartElement) {
            Dictionary<string, object> values = new Dictionary<string, object> { { "A", "Argument" }, { "V", 1.0 } };
            DevExpress.Xpf.Charts.Series series = chartElement as DevExpress.Xpf.Charts.Series;
            if(series != null) {
                values["S"] = series.DisplayName;
                if(series.Points.Count > 0) {
                    values["A"] = series.Points[0].Argument;
                    values["V"] = series.Points[0].Value;
                }
            }
            return values;
        }
    }

    /// <summary>Dialog that edits a text pattern; Pattern holds the edited text.</summary>
    public class PatternEditor : DXWindow {
        readonly string[] placeholders;
        readonly Dictionary<string, object> values;
        public PatternEditor(Theme theme, string pattern, string[] placeholders, Dictionary<string, object> values) {
            if(theme != null) ThemeManager.SetTheme(this, theme);
            Pattern = pattern;
            this.placeholders = placeholders ?? new string[0];
            this.values = values ?? new Dictionary<string, object>();
            Title = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.PatternEditor_WindowTitle);
        }
        public string Pattern { get; set; }
        public IEnumerable<string> Placeholders { get { return placeholders; } }
        /// <summary>The pattern with each placeholder replaced by its sample value.</summary>
        public string Preview {
            get {
                string text = Pattern ?? string.Empty;
                foreach(KeyValuePair<string, object> value in values)
                    text = text.Replace("{" + value.Key + "}", Convert.ToString(value.Value, CultureInfo.CurrentCulture));
                return text;
            }
        }
    }
}

namespace DevExpress.Charts.Native {
    public static class ChartDebug {
        public static void WriteWarning(string message) { System.Diagnostics.Trace.TraceWarning(message); }
    }
}

namespace DevExpress.Charts.Designer.Native {
    /// <summary>An item of the designer's tool bar: a caption, a glyph and the command it runs.</summary>
    public abstract class BarItemViewModelBase {
        protected BarItemViewModelBase(string caption, string glyph, System.Windows.Input.ICommand command) { Caption = caption; Glyph = glyph; Command = command; }
        public string Caption { get; private set; }
        public string Glyph { get; private set; }
        public System.Windows.Input.ICommand Command { get; private set; }
    }
    public class BarButtonItemViewModel : BarItemViewModelBase {
        public BarButtonItemViewModel(string caption, string glyph, System.Windows.Input.ICommand command) : base(caption, glyph, command) { }
    }
}
