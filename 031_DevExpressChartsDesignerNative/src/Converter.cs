/*
 * Supplies display and binding helpers for the chart designer. Presentation wrappers return, from
 * ToString, the localized text a list or combo box shows. Small holders pair two values. WPF value
 * converters read axis range values or axis navigation flags from designer models. The four axis
 * range converters share one scheme: the binding value is the axis model, the converter parameter
 * is the matching range command, and that command's ScaleType decides how the stored value is
 * coerced for the editor. Every ConvertBack hands the value back unchanged, so writing edits into
 * the model is left to the commands.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Windows.Data;
using System.Globalization;
using System.Windows;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.Native;
using System.ComponentModel;
using DevExpress.Utils;
namespace DevExpress.Charts.Designer.Native {
    /// <summary>
    /// Wraps a series so lists show its localized series type name followed by its display name in
    /// brackets; a series displayed as "Sales" gives the type name plus " [Sales]".
    /// </summary>
    public sealed class NonVisualSeriesPresentation {
        public Series Series { get; private set; }
        public string TextPresentation {
            get {
                // Without a series there is no text, so ToString also returns null.
                if(Series == null) return null;
                return ChartDesignerLocalizer.GetLocalizedSeriesTypeName(Series.GetType())+ " [" + Series.DisplayName + "]";
            }
        }
        public NonVisualSeriesPresentation(Series s) {
            Series = s;
        }
        public override string ToString() {
            return TextPresentation;
        }
    }
    public sealed class ScaleBreakEdges {
        public object Edge1 { get; set; }
        public object Edge2 { get; set; }
    }
    public sealed class StripLimits {
        public object MinLimit { get; set; }
        public object MaxLimit { get; set; }
    }
    /// <summary>
    /// Combo box item for one ValueLevel whose text is resolved once, in the constructor, through
    /// the static map below.
    /// </summary>
    public class ValueLevelComboBoxPresentation {
        /// <summary>
        /// Only the six levels listed are mapped; the constructor's indexer throws
        /// KeyNotFoundException for any other ValueLevel.
        /// </summary>
        private static Dictionary<ValueLevel, ChartDesignerStringIDs> valueLevelLocalizedNamesIdDictionary =
            new Dictionary<ValueLevel, ChartDesignerStringIDs> {
                {ValueLevel.Value, ChartDesignerStringIDs.ValueLevel_Value},
                {ValueLevel.Value2, ChartDesignerStringIDs.ValueLevel_Value2},
                {ValueLevel.Low, ChartDesignerStringIDs.ValueLevel_Low},
                {ValueLevel.High, ChartDesignerStringIDs.ValueLevel_High},
                {ValueLevel.Open, ChartDesignerStringIDs.ValueLevel_Open},
                {ValueLevel.Close, ChartDesignerStringIDs.ValueLevel_Close}
            };
        string valueLevelLocalizedName;
        ValueLevel valueLevel;
        public ValueLevel ValueLevel { get { return valueLevel; } }
        public ValueLevelComboBoxPresentation(ValueLevel valueLevel) {
            this.valueLevel = valueLevel;
            ChartDesignerStringIDs valueLevelNameId = valueLevelLocalizedNamesIdDictionary[valueLevel];
            valueLevelLocalizedName = ChartDesignerLocalizer.GetString(valueLevelNameId);
        }
        public override string ToString() {
            return valueLevelLocalizedName;
        }
    }
    /// <summary>
    /// Reads the axis model's visual range minimum for an editor. The converter parameter must be a
    /// SetAxisVisualRangeMinValueCommand: it is cast without a check, and its ScaleType picks the
    /// output type.
    /// </summary>
    public sealed class AxisModelToVisibleRangeMinValueConverter : IValueConverter {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
            // Anything other than an axis model, including null, yields null.
            if(!(value is WpfChartAxisModel)) return null;
            WpfChartAxisModel axisModel = (WpfChartAxisModel)value;
            SetAxisVisualRangeMinValueCommand command = (SetAxisVisualRangeMinValueCommand)parameter;
            object val = axisModel.VisualRangeMinValue;
            if(val == null) return val;
            // Numerical scales get a double from any value that is neither a string nor a
            // DateTime, so an int 5 becomes 5.0. A string or DateTime on a numerical scale falls
            // through and ends as null.
            if(command.ScaleType == ScaleType.Numerical && !(val is string) && !(val is DateTime)) {
                return System.Convert.ToDouble(val);
            }
            // A DateTime scale passes only DateTime values; any other value type reaches the final
            // null.
            if(command.ScaleType == ScaleType.DateTime && val is DateTime) {
                return System.Convert.ToDateTime(val);
            }
            // Qualitative scales accept any value and show its string form.
            if(command.ScaleType == ScaleType.Qualitative) return System.Convert.ToString(val);
            // Reached for scale types not handled above and for values that do not suit the scale.
            return null;
        }
        /// <summary>
        /// Returns the edited value as is; it is not converted back into the model's type here.
        /// </summary>
        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
            return value;
        }
    }
    /// <summary>
    /// Applies the same coercion as the visual range minimum converter to VisualRangeMaxValue, and
    /// expects a SetAxisVisualRangeMaxValueCommand as parameter.
    /// </summary>
    public sealed class AxisModelToVisibleRangeMaxValueConverter : IValueConverter {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
            if(!(value is WpfChartAxisModel)) return null;
            WpfChartAxisModel axisModel = (WpfChartAxisModel)value;
            SetAxisVisualRangeMaxValueCommand command = (SetAxisVisualRangeMaxValueCommand)parameter;
            object val = axisModel.VisualRangeMaxValue;
            if(val == null) return val;
            if(command.ScaleType == ScaleType.Numerical && !(val is string) && !(val is DateTime)) {
                return System.Convert.ToDouble(val);
            }
            if(command.ScaleType == ScaleType.DateTime && val is DateTime) {
                return System.Convert.ToDateTime(val);
            }
            if(command.ScaleType == ScaleType.Qualitative) return System.Convert.ToString(val);
            return null;
        }
        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
            return value;
        }
    }
    /// <summary>
    /// Applies the same coercion to WholeRangeMaxValue, with a SetAxisWholeRangeMaxValueCommand as
    /// parameter.
    /// </summary>
    public sealed class AxisModelToWholeRangeMaxValueConverter : IValueConverter {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
            if(!(value is WpfChartAxisModel)) return null;
            WpfChartAxisModel axisModel = (WpfChartAxisModel)value;
            SetAxisWholeRangeMaxValueCommand command = (SetAxisWholeRangeMaxValueCommand)parameter;
            object val = axisModel.WholeRangeMaxValue;
            if(val == null) return val;
            if(command.ScaleType == ScaleType.Numerical && !(val is string) && !(val is DateTime)) {
                return System.Convert.ToDouble(val);
            }
            if(command.ScaleType == ScaleType.DateTime && val is DateTime) {
                return System.Convert.ToDateTime(val);
            }
            if(command.ScaleType == ScaleType.Qualitative) return System.Convert.ToString(val);
            return null;
        }
        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
            return value;
        }
    }
    /// <summary>
    /// Applies the same coercion to WholeRangeMinValue, with a SetAxisWholeRangeMinValueCommand as
    /// parameter.
    /// </summary>
    public sealed class AxisModelToWholeRangeMinValueConverter : IValueConverter {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
            if(!(value is WpfChartAxisModel)) return null;
            WpfChartAxisModel axisModel = (WpfChartAxisModel)value;
            SetAxisWholeRangeMinValueCommand command = (SetAxisWholeRangeMinValueCommand)parameter;
            object val = axisModel.WholeRangeMinValue;
            if(val == null) return val;
            if(command.ScaleType == ScaleType.Numerical && !(val is string) && !(val is DateTime)) {
                return System.Convert.ToDouble(val);
            }
            if(command.ScaleType == ScaleType.DateTime && val is DateTime) {
                return System.Convert.ToDateTime(val);
            }
            if(command.ScaleType == ScaleType.Qualitative) return System.Convert.ToString(val);
            return null;
        }
        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
            return value;
        }
    }
    /// <summary>
    /// Read-only pair of a string and a flag, both fixed by the constructor.
    /// </summary>
    public class StringAndBoolContainer {
        private bool boolVal;
        private string stringVal;
        public bool Bool { get { return boolVal; } }
        public string String { get { return stringVal; } }
        public StringAndBoolContainer(string stringValue, bool boolValue) {
            stringVal = stringValue;
            boolVal = boolValue;
        }
    }
    /// <summary>
    /// Reports whether axis navigation is enabled on the diagram, for the axis kind fixed when the
    /// converter is built.
    /// </summary>
    public sealed class DiagramEnableAxisNavigationConverter : IValueConverter {
        readonly ChangeDiagramAxisNavigationEnabledCommand.AxisKind axisKind;
        public DiagramEnableAxisNavigationConverter(ChangeDiagramAxisNavigationEnabledCommand.AxisKind axisKind) {
            this.axisKind = axisKind;
        }
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture) {
            WpfChartDiagramModel diagramModel = value as WpfChartDiagramModel;
            // A value that is not a diagram model, including null, reads as navigation disabled.
            if(diagramModel == null) return false;
            // Horizontal maps to the X axis flag; every other axis kind reads the Y axis flag.
            if(axisKind == ChangeDiagramAxisNavigationEnabledCommand.AxisKind.Horizontal)
                return diagramModel.EnableAxisXNavigation;
            return diagramModel.EnableAxisYNavigation;
        }
        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture) {
            return value;
        }
    }
}
