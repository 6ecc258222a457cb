// Stand-in for the dashboard engine parts that fragment 051 uses (written from its callers): the criteria compiler, chart, scatter, pie and card data, conditional formatting, the pivot's thin-client data (builder, data source, collapse state) and the map item models and data controllers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.Viewer;

namespace DevExpress.Data.Filtering {
    /// <summary>How compiled criteria compare text: with or without regard to case.</summary>
    public class CriteriaCompilerAuxSettings {
        public CriteriaCompilerAuxSettings(bool caseSensitive) { CaseSensitive = caseSensitive; }
        public bool CaseSensitive { get; private set; }
    }
    /// <summary>Compiles criteria into a predicate: an expression tree over the object, whose properties the descriptor reads.</summary>
    public static class CriteriaCompiler {
        public static Func<T, bool> ToPredicate<T>(CriteriaOperator criteria, CriteriaCompilerDescriptor descriptor, CriteriaCompilerAuxSettings settings) {
            if(ReferenceEquals(criteria, null)) return x => true;
            ParameterExpression parameter = Expression.Parameter(typeof(T), "x");
            Expression source = descriptor.ObjectType == typeof(T) ? (Expression)parameter : Expression.Convert(parameter, descriptor.ObjectType);
            var builder = new Builder(source, descriptor, settings ?? new CriteriaCompilerAuxSettings(true));
            Expression body = Builder.Truth(criteria.Accept(builder));
            return Expression.Lambda<Func<T, bool>>(body, parameter).Compile();
        }
        /// <summary>Builds each operator as an object-valued expression; values are compared by the rules in Ops.</summary>
        sealed class Builder : IClientCriteriaVisitor<Expression> {
            readonly Expression source;
            readonly CriteriaCompilerDescriptor descriptor;
            readonly Expression caseSensitive;
            public Builder(Expression source, CriteriaCompilerDescriptor descriptor, CriteriaCompilerAuxSettings settings) {
                this.source = source; this.descriptor = descriptor; caseSensitive = Expression.Constant(settings.CaseSensitive);
            }
            static Expression Box(Expression e) { return e.Type == typeof(object) ? e : Expression.Convert(e, typeof(object)); }
            static MethodInfo Op(string name) { return typeof(Ops).GetMethod(name, BindingFlags.Static | BindingFlags.Public); }
            public static Expression Truth(Expression e) { return Expression.Call(Op("IsTrue"), Box(e)); }
            Expression Build(CriteriaOperator c) { return ReferenceEquals(c, null) ? Expression.Constant(null, typeof(object)) : Box(c.Accept(this)); }
            public Expression Visit(OperandProperty theOperand) { return Box(descriptor.MakePropertyAccess(source, theOperand.PropertyName)); }
            public Expression Visit(OperandValue theOperand) { return Expression.Constant(theOperand.Value, typeof(object)); }
            public Expression Visit(BinaryOperator theOperator) {
                return Box(Expression.Call(Op("Binary"), Expression.Constant(theOperator.OperatorType), Build(theOperator.LeftOperand), Build(theOperator.RightOperand), caseSensitive));
            }
            public Expression Visit(GroupOperator theOperator) {
                if(theOperator.Operands.Count == 0) return Box(Expression.Constant(true));
                Expression result = null;
                foreach(CriteriaOperator operand in theOperator.Operands) {
                    Expression test = Truth(Build(operand));
                    result = result == null ? test : theOperator.OperatorType == GroupOperatorType.And ? Expression.AndAlso(result, test) : Expression.OrElse(result, test);
                }
                return Box(result);
            }
            public Expression Visit(UnaryOperator theOperator) {
                Expression operand = Build(theOperator.Operand);
                switch(theOperator.OperatorType) {
                    case UnaryOperatorType.Not: return Box(Expression.Not(Truth(operand)));
                    case UnaryOperatorType.IsNull: return Box(Expression.Call(Op("IsNull"), operand));
                    case UnaryOperatorType.Plus: return operand;
                    default: throw new NotSupportedException("The criteria compiler does not handle " + theOperator.OperatorType + ".");
                }
            }
            public Expression Visit(InOperator theOperator) {
                Expression left = Build(theOperator.LeftOperand);
                Expression result = Expression.Constant(false);
                foreach(CriteriaOperator operand in theOperator.Operands)
                    result = Expression.OrElse(result, Truth(Expression.Call(Op("Binary"), Expression.Constant(BinaryOperatorType.Equal), left, Build(operand), caseSensitive)));
                return Box(result);
            }
            public Expression Visit(BetweenOperator theOperator) {
                Expression value = Build(theOperator.TestExpression);
                Expression low = Expression.Call(Op("Binary"), Expression.Constant(BinaryOperatorType.GreaterOrEqual), value, Build(theOperator.BeginExpression), caseSensitive);
                Expression high = Expression.Call(Op("Binary"), Expression.Constant(BinaryOperatorType.LessOrEqual), value, Build(theOperator.EndExpression), caseSensitive);
                return Box(Expression.AndAlso(Truth(low), Truth(high)));
            }
            public Expression Visit(FunctionOperator theOperator) {
                Expression[] operands = theOperator.Operands.Select(Build).ToArray();
                return Box(Expression.Call(Op("Function"), Expression.Constant(theOperator.OperatorType), Expression.NewArrayInit(typeof(object), operands), caseSensitive));
            }
            public Expression Visit(AggregateOperand theOperand) { throw new NotSupportedException("The criteria compiler does not handle aggregates."); }
            public Expression Visit(JoinOperand theOperand) { throw new NotSupportedException("The criteria compiler does not handle joins."); }
        }
        /// <summary>The run-time rules of compiled criteria: nulls never compare, numbers compare by value, text by the case setting.</summary>
        public static class Ops {
            public static bool IsTrue(object value) { return value is bool && (bool)value; }
            public static bool IsNull(object value) { return value == null || value is DBNull; }
            static bool IsNumber(object value) {
                return value is byte || value is sbyte || value is short || value is ushort || value is int || value is uint || value is long || value is ulong
                    || value is float || value is double || value is decimal;
            }
            static StringComparison Comparison(bool caseSensitive) { return caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase; }
            static int? Compare(object left, object right, bool caseSensitive) {
                if(IsNull(left) || IsNull(right)) return null;
                if(IsNumber(left) && IsNumber(right)) {
                    if(left is double || left is float || right is double || right is float)
                        return Convert.ToDouble(left, CultureInfo.InvariantCulture).CompareTo(Convert.ToDouble(right, CultureInfo.InvariantCulture));
                    return Convert.ToDecimal(left, CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(right, CultureInfo.InvariantCulture));
                }
                if(left is string || right is string)
                    return string.Compare(Convert.ToString(left, CultureInfo.InvariantCulture), Convert.ToString(right, CultureInfo.InvariantCulture), Comparison(caseSensitive));
                var comparable = left as IComparable;
                if(comparable == null) return null;
                object converted = right.GetType() == left.GetType() ? right : Convert.ChangeType(right, left.GetType(), CultureInfo.InvariantCulture);
                return comparable.CompareTo(converted);
            }
            public static bool Binary(BinaryOperatorType type, object left, object right, bool caseSensitive) {
                if(type == BinaryOperatorType.Equal || type == BinaryOperatorType.NotEqual) {
                    bool equal = IsNull(left) || IsNull(right) ? IsNull(left) && IsNull(right) : Compare(left, right, caseSensitive) == 0 || Equals(left, right);
                    return type == BinaryOperatorType.Equal ? equal : !equal;
                }
                int? comparison = Compare(left, right, caseSensitive);
                if(comparison == null) return false;
                switch(type) {
                    case BinaryOperatorType.Greater: return comparison > 0;
                    case BinaryOperatorType.Less: return comparison < 0;
                    case BinaryOperatorType.LessOrEqual: return comparison <= 0;
                    default: return comparison >= 0;
                }
            }
            static string Text(object value) { return IsNull(value) ? null : Convert.ToString(value, CultureInfo.CurrentCulture); }
            public static object Function(FunctionOperatorType type, object[] operands, bool caseSensitive) {
                string first = operands.Length > 0 ? Text(operands[0]) : null;
                string second = operands.Length > 1 ? Text(operands[1]) : null;
                switch(type) {
                    case FunctionOperatorType.Contains: return first != null && second != null && first.IndexOf(second, Comparison(caseSensitive)) >= 0;
                    case FunctionOperatorType.StartsWith: return first != null && second != null && first.StartsWith(second, Comparison(caseSensitive));
                    case FunctionOperatorType.EndsWith: return first != null && second != null && first.EndsWith(second, Comparison(caseSensitive));
                    case FunctionOperatorType.IsNullOrEmpty: return string.IsNullOrEmpty(first);
                    case FunctionOperatorType.IsNull: return operands.Length == 1 ? (object)IsNull(operands[0]) : IsNull(operands[0]) ? operands[1] : operands[0];
                    case FunctionOperatorType.Len: return first == null ? null : (object)first.Length;
                    case FunctionOperatorType.Upper: return first == null ? null : first.ToUpper(CultureInfo.CurrentCulture);
                    case FunctionOperatorType.Lower: return first == null ? null : first.ToLower(CultureInfo.CurrentCulture);
                    case FunctionOperatorType.Concat: return string.Concat(operands.Select(Text));
                    case FunctionOperatorType.Iif:
                        for(int i = 0; i + 1 < operands.Length; i += 2)
                            if(IsTrue(operands[i])) return operands[i + 1];
                        return operands.Length % 2 == 1 ? operands[operands.Length - 1] : null;
                    default: throw new NotSupportedException("The criteria compiler does not handle the function " + type + ".");
                }
            }
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class ChartViewerDataControllerBase {
        /// <summary>A series point's argument as text: an axis point's path (its levels joined by the separator), else the value's text.</summary>
        public string GetSeriesPointArgumentText(object argument, string separator) {
            var point = argument as AxisPoint;
            if(point != null) return string.Join(separator, point.RootPath.Select(p => p.DisplayText));
            return argument == null ? string.Empty : GetArgumentDisplayText(argument);
        }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    public partial class ScatterChartViewerDataController {
        ScatterChartDashboardItemViewModel ScatterViewModel { get { return (ScatterChartDashboardItemViewModel)ItemViewModel; } }
        /// <summary>The measures of the first series template: the Y value and, when it has one, the weight.</summary>
        IList<string> TemplateMembers {
            get {
                var template = ScatterViewModel.Panes.SelectMany(p => p.SeriesTemplates).FirstOrDefault();
                return template == null ? new string[0] : template.DataMembers;
            }
        }
        string GetDisplayText(AxisPoint argument, string measureId) {
            if(Data == null || argument == null || string.IsNullOrEmpty(measureId)) return string.Empty;
            return Data.GetSlice(argument).GetValue(measureId).DisplayText;
        }
        /// <summary>The texts of the X and Y values at the point.</summary>
        public IList<string> GetValueDisplayTexts(AxisPoint argument) {
            var members = new List<string>();
            if(!string.IsNullOrEmpty(ScatterViewModel.AxisXDataMember)) members.Add(ScatterViewModel.AxisXDataMember);
            if(TemplateMembers.Count > 0) members.Add(TemplateMembers[0]);
            return members.Select(m => GetDisplayText(argument, m)).ToList();
        }
        /// <summary>The text of the weight (the template's second measure); empty when the points have no weight.</summary>
        public string GetWeightDisplayText(AxisPoint argument) {
            return TemplateMembers.Count > 1 ? GetDisplayText(argument, TemplateMembers[1]) : string.Empty;
        }
        /// <summary>The crosshair's line for a point: its argument, then its values and weight.</summary>
        public string GetCrosshairLabelElementText(AxisPoint argument) {
            var values = GetValueDisplayTexts(argument).ToList();
            string weight = GetWeightDisplayText(argument);
            if(!string.IsNullOrEmpty(weight)) values.Add(weight);
            return string.Format("{0}: {1}", GetSeriesPointArgumentText(argument, ", "), string.Join(" - ", values));
        }
    }

    /// <summary>What one card element shows: its text and value, and the variation's indicator and colour.</summary>
    public class CardElementTuple {
        public CardElementTuple(string text, object value, IndicatorType indicatorType, bool isGood, SparklineTooltipValues sparklineTooltipValues) {
            Text = text; Value = value; IndicatorType = indicatorType; IsGood = isGood; SparklineTooltipValues = sparklineTooltipValues;
        }
        public string Text { get; private set; }
        public object Value { get; private set; }
        public IndicatorType IndicatorType { get; private set; }
        public bool IsGood { get; private set; }
        public SparklineTooltipValues SparklineTooltipValues { get; private set; }
        public override string ToString() { return Text; }
    }
    public partial class CardLayoutData {
        readonly Dictionary<string, CardElementTuple> elements = new Dictionary<string, CardElementTuple>();
        /// <summary>The layout the card is drawn with.</summary>
        public CardLayoutViewModel CardModel { get; set; }
        public void SetCardElementTuple(string elementId, CardElementTuple tuple) { elements[elementId ?? string.Empty] = tuple; }
        /// <summary>The data of the layout's element; an element the card has no data for is an error.</summary>
        public CardElementTuple GetCardElementTuple(string elementId) {
            CardElementTuple tuple;
            if(!elements.TryGetValue(elementId ?? string.Empty, out tuple))
                throw new KeyNotFoundException(string.Format("The card has no data for the element '{0}'.", elementId));
            return tuple;
        }
        /// <summary>Fills the element data of a card from its cell: the card's delta (actual against target) or its measure.</summary>
        internal static CardLayoutData Create(MultiDimensionalData data, AxisPoint point, KpiElementViewModel card) {
            var result = new CardLayoutData { MeasureID = card.ID, CardModel = card.Layout };
            if(card.Layout == null) return result;
            MultiDimensionalData slice = data == null ? null : data.GetSlice(point);
            DeltaDescriptor delta = data == null ? null : data.GetDeltaDescriptorById(card.ID);
            MeasureDescriptor measure = data == null ? null : data.GetMeasureDescriptorByID(card.ID);
            DeltaValue deltaValue = slice != null && delta != null ? slice.GetValue(delta) : null;
            MeasureValue actual = deltaValue != null ? deltaValue.ActualValue : slice != null && measure != null ? slice.GetValue(measure) : new MeasureValue(null, string.Empty);
            IndicatorType indicator = deltaValue == null ? IndicatorType.None : deltaValue.IndicatorType;
            bool isGood = deltaValue != null && deltaValue.IsGood;
            foreach(RowElementViewModel element in card.Layout.Rows.SelectMany(r => r.Elements)) {
                string text;
                object value;
                switch(element.Type) {
                    case CardRowElementType.Title:
                        text = delta != null ? delta.Name : measure != null ? measure.Name : card.ID; value = text; break;
                    case CardRowElementType.Subtitle:
                        text = point == null ? string.Empty : string.Join(" - ", point.RootPath.Select(p => p.DisplayText)); value = text; break;
                    case CardRowElementType.AbsoluteVariation:
                        text = deltaValue == null ? string.Empty : deltaValue.AbsoluteVariation.DisplayText; value = deltaValue == null ? null : deltaValue.AbsoluteVariation.Value; break;
                    case CardRowElementType.PercentVariation:
                        text = deltaValue == null ? string.Empty : deltaValue.PercentVariation.DisplayText; value = deltaValue == null ? null : deltaValue.PercentVariation.Value; break;
                    case CardRowElementType.Sparkline:
                        value = GetSparklineValues(data, point, card.ID); text = string.Empty; break;
                    default:
                        text = actual.DisplayText; value = actual.Value; break;
                }
                result.SetCardElementTuple(element.Id, new CardElementTuple(text, value, indicator, isGood, element.Type == CardRowElementType.Sparkline ? new SparklineTooltipValues() : null));
            }
            return result;
        }
        /// <summary>The card's actual values along the sparkline axis (the axis that is not the card's), in point order.</summary>
        static IList<decimal> GetSparklineValues(MultiDimensionalData data, AxisPoint point, string cardId) {
            var values = new List<decimal>();
            if(data == null || point == null) return values;
            DataAxis axis = data.Axes.Values.FirstOrDefault(a => a.Name != point.AxisName);
            if(axis == null) return values;
            DeltaDescriptor delta = data.GetDeltaDescriptorById(cardId);
            string measureId = delta != null ? (delta.ID ?? string.Empty).Split(',')[0] : cardId;
            foreach(AxisPoint sparklinePoint in axis.RootPoint.GetAxisPoints().Where(p => p.ChildItems.Count == 0 && p.Parent != null)) {
                object value = data.GetSlice(point).GetSlice(sparklinePoint).GetValue(measureId).Value;
                if(value != null) values.Add(Convert.ToDecimal(value, CultureInfo.InvariantCulture));
            }
            return values;
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>The layout a card keeps is its layout view model.</summary>
    public partial class CardLayoutModel : CardLayoutViewModel { }
}

namespace DevExpress.DashboardExport {
    /// <summary>The save-dialog filter for an export format (the same filters as FileFilters).</summary>
    public static class FileFiltersBase {
        public static string GetFileFilters(DevExpress.DashboardCommon.DashboardExportFormat format, DevExpress.DashboardCommon.DashboardImageExportOptions imageOptions,
            DevExpress.DashboardCommon.DashboardPdfExportOptions pdfOptions, DevExpress.DashboardCommon.DashboardExcelExportOptions excelOptions) {
            return FileFilters.GetFileFilters(format, imageOptions, pdfOptions, excelOptions);
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class GaugeDashboardItemViewModel {
        public GaugeViewType ViewType { get; set; }
    }
    public partial class GaugeViewModel {
        /// <summary>Whether the gauge shows a delta (actual against target) or a plain measure; its ID names the one or the other.</summary>
        public KpiElementDataItemType DataItemType { get; set; }
    }
    /// <summary>The values of a KPI element: a delta's actual and target, or a single measure value.</summary>
    public class KpiElementValues {
        public KpiElementValues(MeasureValue value) { Value = value; }
        public KpiElementValues(DeltaValue delta, MeasureValue target) { Delta = delta; Value = delta.ActualValue; Target = target; }
        public MeasureValue Value { get; private set; }
        public MeasureValue Target { get; private set; }
        /// <summary>Null for a single value.</summary>
        public DeltaValue Delta { get; private set; }
    }
    /// <summary>The data of one KPI element (a gauge or card at an axis point): its title, the point it selects and its values.</summary>
    public partial class KpiViewerElementData {
        public KpiViewerElementData(string title, AxisPoint selectionData, KpiElementValues deltaValues) { Title = title; SelectionData = selectionData; DeltaValues = deltaValues; }
        public string Title { get; private set; }
        /// <summary>The axis point the element stands for (the root when the item has no dimension).</summary>
        public AxisPoint SelectionData { get; private set; }
        public KpiElementValues DeltaValues { get; private set; }
    }
    /// <summary>What a gauge shows, read from its element data.</summary>
    public partial class GaugeData {
        public GaugeData(string title, AxisPoint selectionData, KpiElementValues values) {
            Title = title;
            SingleValue = values.Delta == null;
            Value = values.Value.Value;
            ValueText = values.Value.DisplayText;
            if(!SingleValue) {
                ActualValue = values.Delta.ActualValue.Value;
                TargetValue = values.Target == null ? null : values.Target.Value;
                IndicatorType = values.Delta.IndicatorType;
                IsGood = values.Delta.IsGood;
            }
            if(selectionData != null && selectionData.Parent != null) {
                SelectionValues = selectionData.RootPath.Select(p => p.UniqueValue).ToList();
                SelectionCaptions = selectionData.RootPath.Select(p => p.DisplayText).ToArray();
            }
        }
        public string Title { get; private set; }
        public bool SingleValue { get; private set; }
        public object Value { get; private set; }
        public string ValueText { get; private set; }
        public object ActualValue { get; private set; }
        public object TargetValue { get; private set; }
        public IndicatorType IndicatorType { get; private set; }
        public bool IsGood { get; private set; }
        /// <summary>The unique values of the selected point's path; null when the element selects nothing.</summary>
        public IList SelectionValues { get; private set; }
        public string[] SelectionCaptions { get; private set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>An element's caption from its point's path: the first level as the title, the levels under it as the subtitle.</summary>
    public class ElementTitleFormatter {
        public ElementTitleFormatter(string[] captions) {
            captions = captions ?? new string[0];
            MainTitle = captions.Length > 0 ? captions[0] : string.Empty;
            SubTitle = string.Join(" - ", captions.Skip(1));
        }
        public string MainTitle { get; private set; }
        public string SubTitle { get; private set; }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    public partial class GaugeModel {
        public GaugeModel(string[] valueLabel, string[] seriesLabel, float value, float? target, GaugeRangeModel range, IList selectionValues,
            IndicatorType indicatorType, bool isGood, System.Drawing.Color color, string id) {
            ValueLabel = valueLabel; SeriesLabel = seriesLabel; Value = value; Target = target; Range = range; SelectionValues = selectionValues;
            DeltaIndicatorType = indicatorType; IsGood = isGood; Color = color; ID = id;
        }
        public IList SelectionValues { get; set; }
        public bool IsGood { get; set; }
        public System.Drawing.Color Color { get; set; }
        public string ID { get; set; }
    }
    /// <summary>The elements of a KPI item: one per leaf point of its axis (the root when the axis has none), with the element's values there.</summary>
    public class KpiViewerDataController {
        protected KpiViewerDataController(MultiDimensionalData data, bool isDrillUpButtonVisible) { Data = data; IsDrillUpButtonVisible = isDrillUpButtonVisible; }
        public MultiDimensionalData Data { get; private set; }
        public bool IsDrillUpButtonVisible { get; private set; }
        protected IList<AxisPoint> GetElementPoints() {
            DataAxis axis = Data == null ? null : Data.Axes.Values.FirstOrDefault();
            if(axis == null) return new List<AxisPoint>();
            var leaves = axis.RootPoint.GetAxisPoints().Where(p => p.Parent != null && p.ChildItems.Count == 0).ToList();
            return leaves.Count > 0 ? leaves : new List<AxisPoint> { axis.RootPoint };
        }
        protected KpiElementValues GetValues(AxisPoint point, string id, KpiElementDataItemType type) {
            MultiDimensionalData slice = point == null ? Data : Data.GetSlice(point);
            DeltaDescriptor delta = type == KpiElementDataItemType.Delta ? Data.GetDeltaDescriptorById(id) : null;
            if(delta == null) return new KpiElementValues(slice.GetValue(id));
            string[] ids = (delta.ID ?? string.Empty).Split(',');
            return new KpiElementValues(slice.GetValue(delta), ids.Length > 1 ? slice.GetValue(ids[1]) : null);
        }
        protected string GetTitle(string id) {
            DeltaDescriptor delta = Data.GetDeltaDescriptorById(id);
            if(delta != null) return delta.Name;
            MeasureDescriptor measure = Data.GetMeasureDescriptorByID(id);
            return measure != null ? measure.Name : id;
        }
        public Dictionary<AxisPoint, KpiViewerElementData> GetAxisElementData(GaugeViewModel gauge) {
            var result = new Dictionary<AxisPoint, KpiViewerElementData>();
            if(Data == null) return result;
            foreach(AxisPoint point in GetElementPoints())
                result[point] = new KpiViewerElementData(GetTitle(gauge.ID), point, GetValues(point, gauge.ID, gauge.DataItemType));
            return result;
        }
    }
    public class GaugeViewerDataController : KpiViewerDataController {
        public GaugeViewerDataController(MultiDimensionalData data, GaugeDashboardItemViewModel viewModel, bool isDrillUpButtonVisible) : base(data, isDrillUpButtonVisible) { ViewModel = viewModel; }
        public GaugeDashboardItemViewModel ViewModel { get; private set; }
        /// <summary>One scale for every element of the gauge: from zero (or the least value below it) to the greatest value or target.</summary>
        public GaugeRangeModel CalculateGaugeRange(GaugeViewModel gauge) {
            var numbers = new List<double>();
            foreach(KpiViewerElementData element in GetAxisElementData(gauge).Values) {
                foreach(MeasureValue value in new[] { element.DeltaValues.Value, element.DeltaValues.Target })
                    if(value != null && value.Value != null) numbers.Add(Convert.ToDouble(value.Value, CultureInfo.InvariantCulture));
            }
            double min = Math.Min(0, numbers.Count == 0 ? 0 : numbers.Min());
            double max = numbers.Count == 0 ? 0 : numbers.Max();
            if(max <= min) max = min + 1;
            return new GaugeRangeModel { MinRangeValue = min, MaxRangeValue = max };
        }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>Data whose bar columns place a value on a bar: where zero falls and the value's share of the bar.</summary>
    public interface IBarInfoProvider {
        decimal GetZeroPosition(string columnId);
        decimal NormalizeValue(string columnId, object value);
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>Which of a chart's dimensions its master filtering and drill-down act on.</summary>
    public enum TargetDimensions { Arguments, Series, Points }
    public class ChartInteractivityOptions : DashboardItemInteractivityOptions {
        public TargetDimensions TargetDimensions { get; set; }
    }
    public class ChartDashboardItem : DataDashboardItem {
        public ChartDashboardItem() { InteractivityOptions = new ChartInteractivityOptions(); InteractivityOptionsBase = InteractivityOptions; }
        public ChartInteractivityOptions InteractivityOptions { get; private set; }
    }
    /// <summary>What a chart point's label shows, as a combination of its argument, series name, value and percent.</summary>
    [Flags]
    public enum PointLabelContentTypeEx { None = 0, Argument = 1, SeriesName = 2, Value = 4, Percent = 8,
        ArgumentAndValue = Argument | Value, SeriesAndValue = SeriesName | Value, ValueAndPercent = Value | Percent, ArgumentAndPercent = Argument | Percent,
        ArgumentSeriesAndValue = Argument | SeriesName | Value }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class ChartSeriesTemplateViewModel {
        public bool OnlyPercentValues { get; set; }
        public bool OnlyScientificValues { get; set; }
        public bool PlotOnSecondaryAxis { get; set; }
        public bool ShowPointMarkers { get; set; }
        public bool IgnoreEmptyPoints { get; set; }
    }
    public partial class PointLabelViewModel {
        public PointLabelContentTypeEx ContentType { get; set; }
        public PointLabelOrientation Orientation { get; set; }
    }
    public partial class ChartDashboardItemViewModel {
        public ChartLegendViewModel Legend { get; set; } = new ChartLegendViewModel();
        /// <summary>The dimension whose values colour the points one by one; null when each series has one colour.</summary>
        public string ArgumentColorDimension { get; set; }
    }
    /// <summary>The series configurators of a chart, by the series they were made for.</summary>
    public partial class ChartSeriesConfiguratorCache {
        readonly Dictionary<ISeries, ChartSeriesConfigurator> configurators = new Dictionary<ISeries, ChartSeriesConfigurator>();
        public void Add(ISeries series, ChartSeriesConfigurator configurator) { configurators[series] = configurator; }
        public bool TryGetValue(ISeries series, out ChartSeriesConfigurator configurator) { return configurators.TryGetValue(series, out configurator); }
        public ChartSeriesConfigurator GetConfigurator(ISeries series) { return configurators[series]; }
        public void Clear() { configurators.Clear(); }
    }
    /// <summary>How one series template's points are labelled: the series name and the value texts (a range or stock point has several values).</summary>
    public class ChartSeriesConfigurator {
        ChartSeriesConfigurator(ChartSeriesTemplateViewModel viewModel, string argumentDataMember, bool ignoreEmptyArgument) {
            ViewModel = viewModel; ArgumentDataMember = argumentDataMember; IgnoreEmptyArgument = ignoreEmptyArgument;
        }
        public static ChartSeriesConfigurator CreateInstance(ChartSeriesTemplateViewModel viewModel, string argumentDataMember, bool ignoreEmptyArgument) {
            return new ChartSeriesConfigurator(viewModel, argumentDataMember, ignoreEmptyArgument);
        }
        public ChartSeriesTemplateViewModel ViewModel { get; private set; }
        public string ArgumentDataMember { get; private set; }
        public bool IgnoreEmptyArgument { get; private set; }
        /// <summary>Range bars and Gantt bars draw two labels per point: the first value on one, the second on the other.</summary>
        public bool HasTwoLabels {
            get {
                var type = ViewModel.SeriesType;
                return ViewModel.DataMembers.Length == 2 && (type == ChartSeriesViewModelType.GanttBar || type == ChartSeriesViewModelType.StackedGanttBar || type == ChartSeriesViewModelType.FullStackedGanttBar);
            }
        }
        public void SetSeriesName(object[] values, string seriesName, ChartPointLabelStrings label, ChartPointLabelStrings secondLabel) {
            label.Series = seriesName; secondLabel.Series = seriesName;
        }
        public void SetValueString(object[] values, string[] displayTexts, ChartPointLabelStrings label, ChartPointLabelStrings secondLabel) {
            if(HasTwoLabels) {
                label.Value = displayTexts[0]; secondLabel.Value = displayTexts[1];
            }
            else {
                label.Value = secondLabel.Value = string.Join(" - ", displayTexts.Where(t => !string.IsNullOrEmpty(t)));
            }
        }
        /// <summary>The values after the series name in the crosshair: one value as ": v", several as ": v1 - v2 ...".</summary>
        public string GetCrosshairValueString(string[] displayTexts) {
            return ": " + string.Join(" - ", displayTexts.Where(t => !string.IsNullOrEmpty(t)));
        }
    }
    /// <summary>The format pattern of a point label; {0} is the argument, {1} the series, {2} the value and {3} the percent.</summary>
    public static class ChartLabelsConfigurator {
        public static string ConstructPattern(PointLabelContentTypeEx contentType, ChartSeriesConfigurator configurator) {
            var names = new List<string>();
            if((contentType & PointLabelContentTypeEx.Argument) != 0) names.Add("{0}");
            if((contentType & PointLabelContentTypeEx.SeriesName) != 0) names.Add("{1}");
            bool showValue = (contentType & PointLabelContentTypeEx.Value) != 0;
            var values = new List<string>();
            if(showValue) values.Add("{2}");
            if((contentType & PointLabelContentTypeEx.Percent) != 0) values.Add(showValue ? "({3})" : "{3}");
            string head = string.Join(", ", names), tail = string.Join(" ", values);
            return head.Length == 0 ? tail : tail.Length == 0 ? head : head + ": " + tail;
        }
    }
    public partial class ChartViewerDataControllerBase {
        /// <summary>The unit the argument's numbers are best shown in: by the largest absolute argument value.</summary>
        public DataItemNumericUnit GetArgumentDataItemNumericUnit() {
            decimal max = 0;
            if(Data != null)
                foreach(AxisPoint point in Data.Axes.Values.SelectMany(a => a.RootPoint.GetAxisPoints()))
                    if(point.Dimension != null && point.Value is IConvertible && !(point.Value is string) && !(point.Value is DateTime)) {
                        try { max = Math.Max(max, Math.Abs(Convert.ToDecimal(point.Value, CultureInfo.InvariantCulture))); } catch(OverflowException) { }
                    }
            return max >= 1000000000m ? DataItemNumericUnit.Billions : max >= 1000000m ? DataItemNumericUnit.Millions : max >= 1000m ? DataItemNumericUnit.Thousands : DataItemNumericUnit.Ones;
        }
        public bool IsEmpty { get { return Data == null || Data.IsEmpty; } }
        /// <summary>The texts of the point's path from its first level down.</summary>
        public IList<string> GetRootPathDisplayTexts(AxisPoint point) {
            return point == null ? new List<string>() : point.RootPath.Select(p => p.DisplayText).ToList();
        }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>The series, colours, legend and data rows of the items drawn as charts (chart, scatter, range filter).</summary>
    public partial class ChartViewerDataControllerBase {
        const string ArgumentAxis = "Argument";
        const string SeriesAxis = "Series";
        /// <summary>The colours points and series are drawn with, taken in turn.</summary>
        static readonly int[] Palette = { unchecked((int)0xFF5F8BCB), unchecked((int)0xFFF0A030), unchecked((int)0xFF4CA64C), unchecked((int)0xFFD64541),
            unchecked((int)0xFF9467BD), unchecked((int)0xFF8C564B), unchecked((int)0xFFE377C2), unchecked((int)0xFF7F7F7F), unchecked((int)0xFFBCBD22), unchecked((int)0xFF17BECF) };
        ChartDashboardItemViewModel ChartViewModel { get { return ItemViewModel as ChartDashboardItemViewModel; } }
        RangeFilterDashboardItemViewModel RangeViewModel { get { return ItemViewModel as RangeFilterDashboardItemViewModel; } }
        PieDashboardItemViewModel PieItemViewModel { get { return ItemViewModel as PieDashboardItemViewModel; } }
        string SummarySeriesMember { get { return ChartViewModel != null ? ChartViewModel.SummarySeriesMember : RangeViewModel != null ? RangeViewModel.SummarySeriesMember : PieItemViewModel != null ? PieItemViewModel.SummarySeriesMember : null; } }
        string SummaryArgumentMember { get { return ChartViewModel != null ? ChartViewModel.Argument.SummaryArgumentMember : RangeViewModel != null ? RangeViewModel.Argument.SummaryArgumentMember : PieItemViewModel != null ? PieItemViewModel.Argument.SummaryArgumentMember : null; } }
        IList<ChartSeriesTemplateViewModel> Templates {
            get {
                if(ChartViewModel != null) return ChartViewModel.Panes.SelectMany(p => p.SeriesTemplates).ToList();
                return RangeViewModel != null ? RangeViewModel.SeriesTemplates : new List<ChartSeriesTemplateViewModel>();
            }
        }
        /// <summary>The series of the chart: the leaves of the series axis, or its root when the chart has no series dimension.</summary>
        public IEnumerable<AxisPoint> GetSeriesAxisPoints(string summarySeriesMember) {
            AxisPoint root = Data == null ? null : Data.GetAxisRoot(SeriesAxis);
            if(root == null) return Data == null ? new AxisPoint[0] : new[] { Data.GetAxisRoot(ArgumentAxis) ?? new AxisPoint(SeriesAxis, null, null, null, string.Empty, null) };
            if(summarySeriesMember == null) return new[] { root };
            var leaves = root.GetAxisPoints().Where(p => p.Parent != null && p.ChildItems.Count == 0).ToList();
            return leaves.Count > 0 ? leaves : new List<AxisPoint> { root };
        }
        IList<AxisPoint> ArgumentPoints {
            get {
                AxisPoint root = Data == null ? null : Data.GetAxisRoot(ArgumentAxis);
                return root == null ? new List<AxisPoint>() : root.GetAxisPoints().Where(p => p.Parent != null && p.ChildItems.Count == 0).ToList();
            }
        }
        int SeriesIndex(AxisPoint seriesPoint) {
            var series = GetSeriesAxisPoints(SummarySeriesMember).ToList();
            int index = series.IndexOf(seriesPoint);
            return index < 0 ? 0 : index;
        }
        /// <summary>A point's colour: by its argument when the chart colours by argument, else by its series (and template).</summary>
        public System.Drawing.Color GetColor(ISeries series, AxisPoint argumentPoint, object tag) {
            int index;
            if((PieItemViewModel != null || ChartViewModel != null && ChartViewModel.ArgumentColorDimension != null) && argumentPoint != null) index = ArgumentPoints.IndexOf(argumentPoint);
            else index = SeriesColorIndex(series);
            return System.Drawing.Color.FromArgb(Palette[Math.Max(0, index) % Palette.Length]);
        }
        int SeriesColorIndex(ISeries series) {
            if(series == null) return 0;
            var templates = Templates.ToList();
            int template = templates.FindIndex(t => t.DataMembers.Length > 0 && t.DataMembers[0] == series.ValueDataMember);
            return SeriesIndex(series.Point) * Math.Max(1, templates.Count) + Math.Max(0, template);
        }
        /// <summary>The legend: each series (per template) with its colour.</summary>
        public IList<Tuple<string, System.Drawing.Color>> GetLegendInfo() {
            var result = new List<Tuple<string, System.Drawing.Color>>();
            var templates = Templates;
            int index = 0;
            foreach(AxisPoint seriesPoint in GetSeriesAxisPoints(SummarySeriesMember))
                foreach(ChartSeriesTemplateViewModel template in templates) {
                    string name = SummarySeriesMember != null ? string.Join(" - ", GetRootPathDisplayTexts(seriesPoint)) : (string.IsNullOrEmpty(template.Name) ? "Series" : template.Name);
                    result.Add(Tuple.Create(name, System.Drawing.Color.FromArgb(Palette[index++ % Palette.Length])));
                }
            return result;
        }
        /// <summary>The rows one chart series is drawn from: one per argument point, with the argument, the template's measures (without
        /// a template, the series' measure) and the colour. A pie that shows its measures as arguments gets one row per measure instead.</summary>
        public ChartMultiDimensionalDataSourceBase GetDataSourceXPF(ISeries series, ChartSeriesTemplateViewModel template) {
            if(PieItemViewModel != null && PieItemViewModel.ProvideValuesAsArguments) return GetMeasureRows(series);
            AxisPoint seriesPoint = series == null ? null : series.Point;
            string argumentMember = SummaryArgumentMember ?? ArgumentAxis;
            var properties = new System.ComponentModel.PropertyDescriptorCollection(null);
            MultiDimensionalData seriesData = seriesPoint != null && seriesPoint.Parent != null ? Data.GetSlice(seriesPoint) : Data;
            properties.Add(new ChartCellPropertyDescriptor(argumentMember, typeof(object), p => p.Value));
            foreach(string member in (template != null ? template.DataMembers : new[] { series.ValueDataMember }).Distinct())
                properties.Add(new ChartCellPropertyDescriptor(member, typeof(object), p => seriesData.GetSlice(p).GetValue(member).Value));
            properties.Add(new ChartCellPropertyDescriptor("Color", typeof(int), p => GetColor(series, p, p).ToArgb()));
            var result = new ChartMultiDimensionalDataSourceBase(properties);
            foreach(AxisPoint argument in ArgumentPoints) result.AddRow(argument);
            return result;
        }
        /// <summary>The name of the value column of a pie whose arguments are its measures.</summary>
        public const string MeasureValueMember = "Value";
        /// <summary>A pie whose arguments are its measures: one row per measure (the row is the measure's id, shown by its name), its value
        /// in the series' slice and a colour per measure.</summary>
        ChartMultiDimensionalDataSourceBase GetMeasureRows(ISeries series) {
            AxisPoint seriesPoint = series == null ? null : series.Point;
            MultiDimensionalData seriesData = seriesPoint != null && seriesPoint.Parent != null ? Data.GetSlice(seriesPoint) : Data;
            var ids = PieItemViewModel.ValueDataMembers.ToList();
            var properties = new System.ComponentModel.PropertyDescriptorCollection(null);
            properties.Add(new MeasureRowPropertyDescriptor(SummaryArgumentMember ?? ArgumentAxis, typeof(string), id => id));
            properties.Add(new MeasureRowPropertyDescriptor(MeasureValueMember, typeof(object), id => seriesData.GetValue(id).Value));
            properties.Add(new MeasureRowPropertyDescriptor("Color", typeof(int), id => System.Drawing.Color.FromArgb(Palette[Math.Max(0, ids.IndexOf(id)) % Palette.Length]).ToArgb()));
            var result = new ChartMultiDimensionalDataSourceBase(properties);
            foreach(string id in ids) {
                MeasureDescriptor measure = Data == null ? null : Data.GetMeasureDescriptorByID(id);
                SetArgumentDisplayText(id, measure != null ? measure.Name : id);
                result.AddRow(id);
            }
            return result;
        }
        sealed class MeasureRowPropertyDescriptor : ReadOnlyPropertyDescriptor {
            readonly Type type;
            readonly Func<string, object> read;
            public MeasureRowPropertyDescriptor(string name, Type type, Func<string, object> read) : base(name) { this.type = type; this.read = read; }
            public override Type PropertyType { get { return type; } }
            public override object GetValue(object component) { var id = component as string; return id == null ? null : read(id); }
        }
        sealed class ChartCellPropertyDescriptor : ReadOnlyPropertyDescriptor {
            readonly Type type;
            readonly Func<AxisPoint, object> read;
            public ChartCellPropertyDescriptor(string name, Type type, Func<AxisPoint, object> read) : base(name) { this.type = type; this.read = read; }
            public override Type PropertyType { get { return type; } }
            public override object GetValue(object component) { var point = component as AxisPoint; return point == null ? null : read(point); }
        }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    public partial class ChartMultiDimensionalDataSourceBase {
        /// <summary>The colour of the first row; empty when there are no rows or no colour column.</summary>
        public System.Drawing.Color GetFirstArgumentColor() {
            var color = Properties["Color"];
            object value = Count == 0 || color == null ? null : color.GetValue(this[0]);
            return value is int ? System.Drawing.Color.FromArgb((int)value) : System.Drawing.Color.Empty;
        }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>A chart series as the data controller sees it: its series point, its Y axis and the measure it draws.</summary>
    public partial interface ISeries {
        AxisPoint Point { get; }
        object AxisY { get; }
        string ValueDataMember { get; }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>A rule's look: none, the rule's own colours and font, or one of the predefined looks.</summary>
    public enum FormatConditionAppearanceType { None, Custom, PaleRed, PaleYellow, PaleGreen, PaleBlue, Red, Yellow, Green, Blue, FontBold, FontItalic, FontRed, FontGreen, FontBlue }
    public enum FormatConditionColorScheme { Light, Dark }
    public enum FormatConditionIconType { None, DirectionalGreenArrowUp, DirectionalRedArrowDown, DirectionalYellowSideArrow, IndicatorGreenCheck, IndicatorRedCross, IndicatorYellowExclamation, RatingFullStar, RatingHalfStar, RatingEmptyStar }
    /// <summary>The predefined looks as colours: a light and a dark shade of each, and the style settings they make.</summary>
    public static class FormatConditionAppearanceTypeExtensions {
        static System.Drawing.Color Shade(int light, int dark, FormatConditionColorScheme scheme) { return System.Drawing.Color.FromArgb(scheme == FormatConditionColorScheme.Dark ? dark : light); }
        public static System.Drawing.Color ToBackColor(this FormatConditionAppearanceType type, FormatConditionColorScheme scheme) {
            switch(type) {
                case FormatConditionAppearanceType.PaleRed: return Shade(unchecked((int)0xFFFFC7CE), unchecked((int)0xFF7A2E36), scheme);
                case FormatConditionAppearanceType.PaleYellow: return Shade(unchecked((int)0xFFFFEB9C), unchecked((int)0xFF7A6420), scheme);
                case FormatConditionAppearanceType.PaleGreen: return Shade(unchecked((int)0xFFC6EFCE), unchecked((int)0xFF2E6B3A), scheme);
                case FormatConditionAppearanceType.PaleBlue: return Shade(unchecked((int)0xFFDDEBF7), unchecked((int)0xFF2F4F6F), scheme);
                case FormatConditionAppearanceType.Red: return Shade(unchecked((int)0xFFE06666), unchecked((int)0xFFC0392B), scheme);
                case FormatConditionAppearanceType.Yellow: return Shade(unchecked((int)0xFFFFD966), unchecked((int)0xFFD4AC0D), scheme);
                case FormatConditionAppearanceType.Green: return Shade(unchecked((int)0xFF93C47D), unchecked((int)0xFF27AE60), scheme);
                case FormatConditionAppearanceType.Blue: return Shade(unchecked((int)0xFF6FA8DC), unchecked((int)0xFF2E86C1), scheme);
                default: return System.Drawing.Color.Empty;
            }
        }
        static System.Drawing.Color ToForeColor(this FormatConditionAppearanceType type, FormatConditionColorScheme scheme) {
            switch(type) {
                case FormatConditionAppearanceType.FontRed: return Shade(unchecked((int)0xFFC00000), unchecked((int)0xFFFF7070), scheme);
                case FormatConditionAppearanceType.FontGreen: return Shade(unchecked((int)0xFF00803C), unchecked((int)0xFF70E090), scheme);
                case FormatConditionAppearanceType.FontBlue: return Shade(unchecked((int)0xFF1F4E9C), unchecked((int)0xFF80B0FF), scheme);
                default: return System.Drawing.Color.Empty;
            }
        }
        /// <summary>The style a predefined look stands for: its back colour, or its font colour or style.</summary>
        public static StyleSettingsModel ToAppearanceSettingsModel(this FormatConditionAppearanceType type, FormatConditionColorScheme scheme) {
            var result = new StyleSettingsModel { AppearanceType = FormatConditionAppearanceType.Custom };
            System.Drawing.Color back = type.ToBackColor(scheme), fore = type.ToForeColor(scheme);
            if(!back.IsEmpty) result.Color = back.ToArgb();
            if(!fore.IsEmpty) result.ForeColor = fore.ToArgb();
            if(type == FormatConditionAppearanceType.FontBold) result.FontStyle = (byte)System.Drawing.FontStyle.Bold;
            if(type == FormatConditionAppearanceType.FontItalic) result.FontStyle = (byte)System.Drawing.FontStyle.Italic;
            return result;
        }
        /// <summary>The bar style a predefined look stands for: its back colour as the bar's fill.</summary>
        public static StyleSettingsModel ToBarStyleSettingsModel(this FormatConditionAppearanceType type, FormatConditionColorScheme scheme) {
            var result = new StyleSettingsModel { AppearanceType = FormatConditionAppearanceType.Custom, IsBarStyle = true };
            System.Drawing.Color back = type.ToBackColor(scheme);
            if(!back.IsEmpty) result.Color = back.ToArgb();
            return result;
        }
    }
    /// <summary>Resolves the styles a cell gets: a range's colour from its rule, a predefined look into its colours.</summary>
    public static class FormatConditionalStyleSettingsProvider {
        /// <summary>The style of a rule's range: its fixed colour when the rule has one for that range, else the range's own style, else none.</summary>
        public static StyleSettingsModel GetStyleSettingsModel(int rangeIndex, ConditionModel condition, bool isDarkTheme, System.Drawing.Color defaultBackColor,
            Func<FormatConditionAppearanceType, FormatConditionColorScheme, StyleSettingsModel> toStyle) {
            int color;
            if(condition.FixedColors != null && condition.FixedColors.TryGetValue(rangeIndex, out color))
                return new StyleSettingsModel { AppearanceType = FormatConditionAppearanceType.Custom, Color = color };
            StyleSettingsModel range = condition.RangeStyles != null && rangeIndex >= 0 && rangeIndex < condition.RangeStyles.Count ? condition.RangeStyles[rangeIndex] : null;
            if(range == null) return new StyleSettingsModel();
            return PrepareStyle(range, isDarkTheme, defaultBackColor, toStyle);
        }
        /// <summary>A predefined look turned into its colours for the theme; a custom style stays as it is.</summary>
        public static StyleSettingsModel PrepareStyle(StyleSettingsModel style, bool isDarkTheme, System.Drawing.Color defaultBackColor,
            Func<FormatConditionAppearanceType, FormatConditionColorScheme, StyleSettingsModel> toStyle) {
            if(style.AppearanceType == FormatConditionAppearanceType.None || style.AppearanceType == FormatConditionAppearanceType.Custom) return style;
            StyleSettingsModel result = toStyle(style.AppearanceType, isDarkTheme ? FormatConditionColorScheme.Dark : FormatConditionColorScheme.Light);
            result.RuleIndex = style.RuleIndex;
            result.IconType = style.IconType;
            return result;
        }
    }
    public partial class ConditionModel {
        /// <summary>The colours a gradient rule fixes for some of its ranges, by range index (ARGB).</summary>
        public IDictionary<int, int> FixedColors { get; set; }
        /// <summary>The styles of a range rule's ranges, in range order.</summary>
        public IList<StyleSettingsModel> RangeStyles { get; set; }
    }
    /// <summary>An item's conditional formatting: its rules and the styles the rules' cells take.</summary>
    public partial class ConditionalFormattingModel {
        public IList<FormatRuleModelBase> RuleModels { get; set; } = new List<FormatRuleModelBase>();
        public IList<StyleSettingsModel> FormatConditionStyleSettings { get; set; } = new List<StyleSettingsModel>();
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>One style a rule gives its cells: colours, font and icon, or a predefined look; a range rule's styles carry their range.</summary>
    public partial class StyleSettingsModel {
        public int RuleIndex { get; set; }
        public int? RangeIndex { get; set; }
        public FormatConditionAppearanceType AppearanceType { get; set; }
        public int? Color { get; set; }
        public int? ForeColor { get; set; }
        public float FontSize { get; set; }
        public string FontFamily { get; set; }
        /// <summary>The System.Drawing.FontStyle as a number.</summary>
        public byte? FontStyle { get; set; }
        public FormatConditionIconType IconType { get; set; }
        public byte[] Image { get; set; }
        public bool IsBarStyle { get; set; }
    }
    /// <summary>How a bar rule draws: its axis at zero, and whether the cell shows the bar alone.</summary>
    public class BarOptionsModel {
        public bool DrawAxis { get; set; } = true;
        public bool ShowBarOnly { get; set; }
    }
    public partial class BarConditionModel {
        public BarOptionsModel BarOptions { get; set; } = new BarOptionsModel();
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public enum GridColumnType { Dimension, Measure, Delta, Sparkline, Hyperlink }
    public enum GridColumnDisplayMode { Value, Bar, Delta, Image, Text }
    public enum GridColumnHorzAlignment { General, Left, Right }
    public enum GridDeltaDisplayMode { Value, ValueAndIndicator, Indicator }
    public enum GridColumnWidthMode { Manual, AutoFitToContents, AutoFitToGrid }
    /// <summary>One column of a grid item: the data it shows, how, and its totals.</summary>
    public partial class GridColumnViewModel {
        /// <summary>The id of the measure, delta or dimension the column reads.</summary>
        public string DataId { get; set; }
        /// <summary>The id of the dimension attribute the column reads when it has no data id.</summary>
        public string DataAttributeId { get; set; }
        public GridColumnType ColumnType { get; set; }
        public GridColumnDisplayMode DisplayMode { get; set; }
        public GridColumnHorzAlignment HorzAlignment { get; set; }
        public GridDeltaDisplayMode DeltaDisplayMode { get; set; }
        public bool IgnoreDeltaColor { get; set; }
        public bool ShowStartEndValues { get; set; }
        public SparklineOptionsViewModel SparklineOptions { get; set; }
        public IList<GridColumnTotalViewModel> Totals { get; set; } = new List<GridColumnTotalViewModel>();
    }
    public partial class GridDashboardItemViewModel {
        public IList<GridColumnViewModel> Columns { get; set; } = new List<GridColumnViewModel>();
        /// <summary>The number of totals over all columns.</summary>
        public int TotalsCount { get { return Columns.Sum(c => c.Totals == null ? 0 : c.Totals.Count); } }
        public bool WordWrap { get; set; }
        public GridColumnWidthMode ColumnWidthMode { get; set; }
    }
    public abstract partial class FormatRuleModelBase {
        /// <summary>The measure whose cells hold the style tokens ("s3s") of the styles a row matches.</summary>
        public string FormatConditionMeasureId { get; set; }
        /// <summary>The measure holding a bar rule's value normalized to the bar.</summary>
        public string NormalizedValueMeasureId { get; set; }
    }
    public partial class GridFormatRuleModel {
        /// <summary>The column the rule formats.</summary>
        public string ApplyToDataId { get; set; }
    }
    public partial class ValueFormatViewModel {
        /// <summary>A .NET format string given instead of a numeric or date format (a delta's format).</summary>
        public ValueFormatViewModel(string displayFormat) { DisplayFormat = displayFormat; }
        public string DisplayFormat { get; set; }
        public DateTimeFormatViewModel DateTimeFormat { get; set; }
    }
    /// <summary>How dates are shown: by the interval they were grouped by.</summary>
    public class DateTimeFormatViewModel {
        public DateTimeGroupInterval GroupInterval { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    public partial class NumericFormatter : FormatterBase {
        public static NumericFormatter CreateInstance(DevExpress.DashboardCommon.ViewModel.NumericFormatViewModel format) {
            return CreateInstance(CultureInfo.CurrentCulture, format);
        }
    }
    /// <summary>Writes dates by the interval they are grouped by: a year as "2024", a month as "January 2024" ...</summary>
    public class DateTimeFormatter : FormatterBase {
        readonly DateTimeFormatViewModel format;
        DateTimeFormatter(DateTimeFormatViewModel format) : base(null) { this.format = format; }
        public static DateTimeFormatter CreateInstance(DateTimeFormatViewModel format) { return new DateTimeFormatter(format); }
        public override string Format(object value) {
            if(!(value is DateTime)) return base.Format(value);
            var date = (DateTime)value;
            var culture = CultureInfo.CurrentCulture;
            switch(format == null ? DateTimeGroupInterval.None : format.GroupInterval) {
                case DateTimeGroupInterval.Year: return date.ToString("yyyy", culture);
                case DateTimeGroupInterval.Quarter: return "Q" + ((date.Month - 1) / 3 + 1);
                case DateTimeGroupInterval.QuarterYear: return "Q" + ((date.Month - 1) / 3 + 1) + " " + date.ToString("yyyy", culture);
                case DateTimeGroupInterval.Month: return culture.DateTimeFormat.GetMonthName(date.Month);
                case DateTimeGroupInterval.MonthYear: return date.ToString("Y", culture);
                case DateTimeGroupInterval.Day: return date.Day.ToString(culture);
                case DateTimeGroupInterval.DayOfWeek: return culture.DateTimeFormat.GetDayName(date.DayOfWeek);
                case DateTimeGroupInterval.Hour: return date.ToString("HH", culture);
                case DateTimeGroupInterval.DateHour: return date.ToString("g", culture);
                case DateTimeGroupInterval.DateHourMinute: return date.ToString("g", culture);
                case DateTimeGroupInterval.DateHourMinuteSecond: return date.ToString("G", culture);
                case DateTimeGroupInterval.DayMonthYear: return date.ToString("d", culture);
                default: return date.ToString(culture);
            }
        }
    }
    /// <summary>The texts of values that stand for no value: a missing value shows as the empty-value text.</summary>
    public static class SpecialValuesHelper {
        public static bool TryGetDisplayText(object value, out string displayText) {
            if(value == null || value is DBNull) {
                displayText = DevExpress.DashboardCommon.Localization.DashboardLocalizer.GetString(DevExpress.DashboardCommon.Localization.DashboardStringId.EmptyValue);
                return true;
            }
            displayText = null;
            return false;
        }
    }
    /// <summary>Where a bar is drawn in a cell: from the zero position (a share of the width) to the value's share.</summary>
    public static class BarBoundsCalculator {
        public static System.Drawing.Rectangle CalculateBounds(System.Drawing.Rectangle targetBounds, decimal normalizedValue, decimal zeroValue, bool allowNegativeAxis) {
            decimal zero = allowNegativeAxis ? Math.Max(0m, Math.Min(1m, zeroValue)) : 0m;
            decimal value = allowNegativeAxis ? normalizedValue : Math.Abs(normalizedValue);
            decimal end = Math.Max(0m, Math.Min(1m, zero + value));
            decimal left = Math.Min(zero, end), right = Math.Max(zero, end);
            int x = targetBounds.Left + (int)Math.Round(left * targetBounds.Width);
            int width = (int)Math.Round((right - left) * targetBounds.Width);
            return new System.Drawing.Rectangle(x, targetBounds.Top, width, targetBounds.Height);
        }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    public partial class DashboardItemDataInfo {
        public ConditionalFormattingModel ConditionalModel { get; set; }
    }
    /// <summary>The property of a grid row that holds a sparkline's tooltip values: the column's id with this postfix.</summary>
    public static class XpfGridSparklineToolTipPD {
        public const string PostFix = "_SparklineToolTip";
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    public partial class GridMultiDimensionalDataSource {
        /// <summary>The postfix of the property holding a column's display text.</summary>
        public const string DisplayTextPostfix = "_DisplayText";
        /// <summary>The rows (axis points) that are the given points or lie under them, by index.</summary>
        public IEnumerable<int> GetRowIndices(IEnumerable<AxisPoint> points) {
            var wanted = new HashSet<AxisPoint>(points.Where(p => p != null));
            for(int i = 0; i < Count; i++) {
                for(var point = this[i] as AxisPoint; point != null; point = point.Parent)
                    if(wanted.Contains(point)) { yield return i; break; }
            }
        }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>The columns of a typed list, looked up by name as well.</summary>
    public class TypedListProperties : System.ComponentModel.PropertyDescriptorCollection {
        public TypedListProperties(System.ComponentModel.PropertyDescriptorCollection properties)
            : base(properties == null ? new System.ComponentModel.PropertyDescriptor[0] : properties.Cast<System.ComponentModel.PropertyDescriptor>().ToArray()) { }
        public bool Contains(string name) { return Find(name, false) != null; }
    }
}

namespace DevExpress.DashboardCommon {
    public partial interface IRangeFilterFormatter {
        string Format(object value);
    }
    public enum DateTimeInterval { Year, Quarter, Month, Week, Day, Hour, Minute, Second }
    /// <summary>One side of a date period: a fixed date, or a number of intervals away from now (0: the current one).</summary>
    public class DashboardDateTimePeriodLimit {
        public DateTime? Date { get; set; }
        public DateTimeInterval Interval { get; set; }
        public int Offset { get; set; }
        public bool Relative { get; set; }
    }
    /// <summary>A named date period of a range filter; a side with no limit is open.</summary>
    public partial class DashboardDateTimePeriod {
        public string Name { get; set; }
        public DashboardDateTimePeriodLimit LeftLimit { get; set; }
        public DashboardDateTimePeriodLimit RightLimit { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public class DateTimePeriodLimitViewModel {
        public DateTime? Date { get; set; }
        public DateTimeInterval Interval { get; set; }
        public int Offset { get; set; }
        public bool Relative { get; set; }
    }
    public class DateTimePeriodViewModel {
        public string Name { get; set; }
        public DateTimePeriodLimitViewModel Start { get; set; }
        public DateTimePeriodLimitViewModel End { get; set; }
    }
    public partial class RangeFilterDashboardItemViewModel {
        public IList<DateTimePeriodViewModel> DateTimePeriods { get; set; } = new List<DateTimePeriodViewModel>();
    }
    public partial class RangeFilterArgumentViewModel {
        public DateTimePresentationUnit DateTimePresentationUnit { get; set; } = DateTimePresentationUnit.Day;
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>The dates a period stands for: a relative side counts whole intervals from the start of the current one.</summary>
    public static class DateTimePeriodConterter {
        public static DateTime?[] ToDate(DashboardDateTimePeriod period) { return ToDate(period, DateTime.Now); }
        public static DateTime?[] ToDate(DashboardDateTimePeriod period, DateTime now) {
            return new[] { ToDate(period.LeftLimit, now), ToDate(period.RightLimit, now) };
        }
        static DateTime? ToDate(DashboardDateTimePeriodLimit limit, DateTime now) {
            if(limit == null) return null;
            if(!limit.Relative) return limit.Date;
            DateTime start = StartOf(now, limit.Interval);
            switch(limit.Interval) {
                case DateTimeInterval.Year: return start.AddYears(limit.Offset);
                case DateTimeInterval.Quarter: return start.AddMonths(3 * limit.Offset);
                case DateTimeInterval.Month: return start.AddMonths(limit.Offset);
                case DateTimeInterval.Week: return start.AddDays(7 * limit.Offset);
                case DateTimeInterval.Day: return start.AddDays(limit.Offset);
                case DateTimeInterval.Hour: return start.AddHours(limit.Offset);
                case DateTimeInterval.Minute: return start.AddMinutes(limit.Offset);
                default: return start.AddSeconds(limit.Offset);
            }
        }
        static DateTime StartOf(DateTime now, DateTimeInterval interval) {
            switch(interval) {
                case DateTimeInterval.Year: return new DateTime(now.Year, 1, 1);
                case DateTimeInterval.Quarter: return new DateTime(now.Year, (now.Month - 1) / 3 * 3 + 1, 1);
                case DateTimeInterval.Month: return new DateTime(now.Year, now.Month, 1);
                case DateTimeInterval.Week: return now.Date.AddDays(-(((int)now.DayOfWeek - (int)CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek + 7) % 7));
                case DateTimeInterval.Day: return now.Date;
                case DateTimeInterval.Hour: return new DateTime(now.Year, now.Month, now.Day, now.Hour, 0, 0);
                case DateTimeInterval.Minute: return new DateTime(now.Year, now.Month, now.Day, now.Hour, now.Minute, 0);
                default: return new DateTime(now.Year, now.Month, now.Day, now.Hour, now.Minute, now.Second);
            }
        }
    }
    public static partial class RangeFilterDataHelper {
        /// <summary>The range filter's argument values in order, with their texts; invalid when the item has none.</summary>
        public static DevExpress.DashboardCommon.Data.RangeControlClientData CreateRangeData(MultiDimensionalData data, RangeFilterDashboardItemViewModel viewModel, IRangeFilterFormatter formatter) {
            AxisPoint root = data == null ? null : data.GetAxisRoot("Argument");
            var values = root == null ? new List<object>() : root.GetAxisPoints().Where(p => p.Parent != null && p.ChildItems.Count == 0 && p.Value != null).Select(p => p.Value).Distinct().ToList();
            if(values.All(v => v is IComparable)) values.Sort(Comparer<object>.Default);
            return new DevExpress.DashboardCommon.Data.RangeControlClientData(values, values.Select(v => formatter == null ? Convert.ToString(v, CultureInfo.CurrentCulture) : formatter.Format(v)).ToList());
        }
    }
}

namespace DevExpress.DashboardCommon.Data {
    public enum RangeControlValidationType { Range, Selection }
    public enum ChangedBoundType { None, Start, End, Both }
    /// <summary>A range on the scale's normalized axis (0..1) and what asked for it.</summary>
    public partial class NormalizedRangeInfo {
        public NormalizedRangeInfo(double start, double end, RangeControlValidationType type, ChangedBoundType changedBound) { Start = start; End = end; Type = type; ChangedBound = changedBound; }
        public double Start { get; set; }
        public double End { get; set; }
        public RangeControlValidationType Type { get; private set; }
        public ChangedBoundType ChangedBound { get; private set; }
    }
    /// <summary>A place on the scale: the argument values on each side of it and its normalized position.</summary>
    public class IntervalValue {
        public IntervalValue(object left, object right, double normalizedValue, string text) { Left = left; Right = right; NormalizedValue = normalizedValue; Text = text; }
        public object Left { get; private set; }
        public object Right { get; private set; }
        public double NormalizedValue { get; private set; }
        public string Text { get; private set; }
        public override string ToString() { return Text; }
    }
    /// <summary>The argument values of a range filter, in order, and their texts.</summary>
    public partial class RangeControlClientData {
        public RangeControlClientData(IList<object> values, IList<string> texts) { Values = values; Texts = texts; }
        public IList<object> Values { get; private set; }
        public IList<string> Texts { get; private set; }
        public bool IsValid { get { return Values != null && Values.Count > 0; } }
    }
    /// <summary>The scale of a range filter: each argument value at an even step from 0 to 1, and the selection on it.</summary>
    public partial interface IRangeClientScale {
        object Min { get; }
        object Max { get; }
        object Start { get; }
        object End { get; }
        bool UseIntervalValues { get; set; }
        string ValueToString(double normalizedValue);
        double GetNormalizedValue(object value);
        double GetNormalizedMinValue(object value);
        double GetNormalizedMaxValue(object value);
        object GetMinValue(double normalizedValue);
        object GetMaxValue(double normalizedValue);
        object GetValue(double normalizedValue);
        IList<double> GetRuler(double width);
        bool ValidateRange(NormalizedRangeInfo rangeInfo);
    }
    public static class RangeClientHelper {
        /// <summary>A scale over the data's values; null when the data has none.</summary>
        public static IRangeClientScale CreateScale(RangeControlClientData data, bool useIntervalValues) {
            return data == null || !data.IsValid ? null : new ArgumentScale(data) { UseIntervalValues = useIntervalValues };
        }
        sealed class ArgumentScale : IRangeClientScale {
            const double RulerStep = 50;
            readonly RangeControlClientData data;
            double start, end = 1;
            public ArgumentScale(RangeControlClientData data) { this.data = data; }
            int Last { get { return data.Values.Count - 1; } }
            double Position(int index) { return Last == 0 ? 0 : (double)index / Last; }
            int Index(double normalizedValue) { return (int)Math.Round(Math.Max(0, Math.Min(1, normalizedValue)) * Last); }
            public bool UseIntervalValues { get; set; }
            object At(double normalizedValue, bool floor) {
                double exact = Math.Max(0, Math.Min(1, normalizedValue)) * Last;
                int index = floor ? (int)Math.Floor(exact + 1e-9) : (int)Math.Ceiling(exact - 1e-9);
                if(!UseIntervalValues) return data.Values[index];
                return new IntervalValue(data.Values[index], data.Values[index], Position(index), data.Texts[index]);
            }
            public object Min { get { return At(0, true); } }
            public object Max { get { return At(1, false); } }
            public object Start { get { return At(start, true); } }
            public object End { get { return At(end, false); } }
            public string ValueToString(double normalizedValue) { return data.Texts[Index(normalizedValue)]; }
            /// <summary>The value's position: that of the first argument value not below it (1 past the last).</summary>
            public double GetNormalizedValue(object value) {
                var interval = value as IntervalValue;
                if(interval != null) return interval.NormalizedValue;
                if(value == null) return 0;
                for(int i = 0; i <= Last; i++)
                    if(Comparer<object>.Default.Compare(data.Values[i], value) >= 0) return Position(i);
                return 1;
            }
            public double GetNormalizedMinValue(object value) { return value == null ? 0 : GetNormalizedValue(value); }
            /// <summary>The position of the last argument value not above the value.</summary>
            public double GetNormalizedMaxValue(object value) {
                var interval = value as IntervalValue;
                if(interval != null) return interval.NormalizedValue;
                if(value == null) return 1;
                for(int i = Last; i >= 0; i--)
                    if(Comparer<object>.Default.Compare(data.Values[i], value) <= 0) return Position(i);
                return 0;
            }
            public object GetMinValue(double normalizedValue) { return At(normalizedValue, true); }
            public object GetMaxValue(double normalizedValue) { return At(normalizedValue, false); }
            public object GetValue(double normalizedValue) { return At(normalizedValue, true); }
            /// <summary>Tick positions for a scale of the width: about one every 50 units, on argument values.</summary>
            public IList<double> GetRuler(double width) {
                int ticks = Math.Max(1, Math.Min(Last, (int)(width / RulerStep)));
                var result = new List<double>();
                for(int i = 0; i <= ticks; i++) result.Add(Position(Index((double)i / ticks)));
                return result.Distinct().ToList();
            }
            /// <summary>Clamps the range into the scale and keeps it as the selection; false when it is empty or reversed.</summary>
            public bool ValidateRange(NormalizedRangeInfo rangeInfo) {
                double s = Math.Max(0, Math.Min(1, rangeInfo.Start)), e = Math.Max(0, Math.Min(1, rangeInfo.End));
                if(s > e) return false;
                rangeInfo.Start = s; rangeInfo.End = e;
                start = s; end = e;
                return true;
            }
        }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>Whether a pie item draws full pies or donuts.</summary>
    public enum PieType { Pie, Donut }
    public class PieDashboardItem : DataDashboardItem {
        public PieDashboardItem() { InteractivityOptions = new ChartInteractivityOptions(); InteractivityOptionsBase = InteractivityOptions; }
        public ChartInteractivityOptions InteractivityOptions { get; private set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class PieDashboardItemViewModel {
        public PieType PieType { get; set; }
        public PointLabelPosition LabelPosition { get; set; }
        public ChartArgumentViewModel Argument { get; set; } = new ChartArgumentViewModel();
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    /// <summary>The pies of a pie item: one per series value and measure, each with its caption and its slices' value texts.</summary>
    public partial class PieViewerDataControllerBase {
        /// <summary>The measures the pies are made for: each measure, or the one value column when the measures are the arguments.</summary>
        public string[] GetAllValueDataMembers() {
            return PieViewModel.ProvideValuesAsArguments ? new[] { MeasureValueMember } : PieViewModel.ValueDataMembers;
        }
        /// <summary>The unique values of the series point's path, from its first level down: what selecting the pie filters by.</summary>
        public IList GetRootPathUniqueValues(AxisPoint seriesPoint) {
            return seriesPoint == null ? new ArrayList() : new ArrayList(seriesPoint.RootPath.Select(p => p.UniqueValue).ToList());
        }
        /// <summary>The caption of each pie of the series point, in the order of GetAllValueDataMembers: the series texts, with the
        /// measure's name when the pies show more than one measure (the measure's name alone when there is no series).</summary>
        public string[] GetValueDisplayNames(AxisPoint seriesPoint) {
            string series = string.Join(" - ", GetRootPathDisplayTexts(seriesPoint));
            string[] members = GetAllValueDataMembers();
            return members.Select(member => {
                if(PieViewModel.ProvideValuesAsArguments) return series;
                MeasureDescriptor measure = Data == null ? null : Data.GetMeasureDescriptorByID(member);
                string name = measure != null ? measure.Name : member;
                if(series.Length == 0) return name;
                return members.Length > 1 ? series + " - " + name : series;
            }).ToArray();
        }
        /// <summary>The text of a slice's value: the measure's cell at the series and argument points (the argument row may be the
        /// measure's id itself, when the measures are the arguments).</summary>
        public string GetValueDisplayText(AxisPoint seriesPoint, object argument, string valueDataMember) {
            if(Data == null || string.IsNullOrEmpty(valueDataMember)) return string.Empty;
            MultiDimensionalData slice = seriesPoint != null && seriesPoint.Parent != null ? Data.GetSlice(seriesPoint) : Data;
            var argumentPoint = argument as AxisPoint;
            if(argumentPoint != null && argumentPoint.Parent != null) slice = slice.GetSlice(argumentPoint);
            return slice.GetValue(valueDataMember).DisplayText;
        }
    }
}

namespace DevExpress.DashboardCommon {
    /// <summary>The two axes of a pivot item; their names are the axes' names in the item's data.</summary>
    public enum DimensionType { Column, Row }
    public enum PivotLayoutType { Compact, Tabular }
    public enum PivotRowTotalsPosition { Top, Bottom }
    public enum PivotColumnTotalsPosition { Left, Right }
    public enum PivotValuesPosition { Columns, Rows }
    /// <summary>The value paths of one pivot axis that are expanded (or collapsed), each from the outermost level down.</summary>
    public class PivotAreaExpandCollapseState {
        public List<object[]> Values { get; set; } = new List<object[]>();
    }
    public class PivotDashboardItemExpandCollapseState {
        public PivotAreaExpandCollapseState ColumnState { get; set; } = new PivotAreaExpandCollapseState();
        public PivotAreaExpandCollapseState RowState { get; set; } = new PivotAreaExpandCollapseState();
    }
    public partial class ExpandingModel {
        /// <summary>Which pivot values the data is asked for expanded.</summary>
        public PivotDashboardItemExpandCollapseState PivotExpandCollapseState { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    /// <summary>A pivot rule: the measure it formats and, for a bar rule, the measure that holds where zero lies on the bar.</summary>
    public class PivotFormatRuleModel : FormatRuleModelBase {
        public string ApplyToDataId { get; set; }
        public string ZeroPositionMeasureId { get; set; }
    }
    /// <summary>A pivot dimension or measure as the item shows it: caption, format, data item and which of its values and totals show.</summary>
    public partial class PivotColumnViewModel {
        public PivotColumnViewModel() { }
        public PivotColumnViewModel(string caption, ValueFormatViewModel format, string dataId) { Caption = caption; Format = format; DataId = dataId; }
        public string Caption { get; set; }
        public ValueFormatViewModel Format { get; set; }
        public string DataId { get; set; }
        public bool ShowValues { get; set; } = true;
        public bool ShowTotals { get; set; } = true;
        public bool ShowGrandTotals { get; set; } = true;
    }
    public partial class PivotDashboardItemViewModel {
        public IList<PivotColumnViewModel> Columns { get; set; } = new List<PivotColumnViewModel>();
        public IList<PivotColumnViewModel> Rows { get; set; } = new List<PivotColumnViewModel>();
        public IList<PivotColumnViewModel> Values { get; set; } = new List<PivotColumnViewModel>();
        /// <summary>The measures of the values, in their order.</summary>
        public IEnumerable<string> MeasureIds { get { return Values.Select(v => v.DataId); } }
        public PivotValuesPosition ValuesPosition { get; set; }
        public PivotLayoutType LayoutType { get; set; }
        public PivotRowTotalsPosition RowTotalsPosition { get; set; }
        public PivotColumnTotalsPosition ColumnTotalsPosition { get; set; } = PivotColumnTotalsPosition.Right;
        public bool ShowRowTotals { get; set; } = true;
        public bool ShowColumnTotals { get; set; } = true;
        public bool ShowRowGrandTotals { get; set; } = true;
        public bool ShowColumnGrandTotals { get; set; } = true;
        public bool AutoExpandColumnGroups { get; set; }
        public bool AutoExpandRowGroups { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native {
    /// <summary>The values that stand for no value and for the "Others" group of a dimension limited to its top values.</summary>
    public static class DashboardSpecialValues {
        sealed class Marker { readonly string name; public Marker(string name) { this.name = name; } public override string ToString() { return name; } }
        public static readonly object OthersValue = new Marker("Others");
        public static readonly object NullValue = new Marker("Null");
        public static bool IsOthersValue(object value) { return ReferenceEquals(value, OthersValue); }
        public static bool IsNullValue(object value) { return value == null || value is DBNull || ReferenceEquals(value, NullValue); }
    }
}

namespace DevExpress.DashboardCommon.ViewerData {
    public partial class MeasureDescriptor {
        /// <summary>Turns the measure's values into what the client gets (a list of style indexes into a token string ...); null keeps them.</summary>
        public Func<object, object> Converter { get; set; }
    }
    public partial class MultiDimensionalData {
        /// <summary>The measures of conditional formatting are measures of the data like the others.</summary>
        public MeasureDescriptor GetFormatConditionMeasureDescriptorByID(string id) { return GetMeasureDescriptorByID(id); }
        /// <summary>The measure's cell at a column and a row point (null or an axis root: that axis' total).</summary>
        public MeasureValue GetValue(AxisPoint columnPoint, AxisPoint rowPoint, MeasureDescriptor measure) {
            MultiDimensionalData slice = this;
            if(columnPoint != null && columnPoint.Parent != null) slice = slice.GetSlice(columnPoint);
            if(rowPoint != null && rowPoint.Parent != null) slice = slice.GetSlice(rowPoint);
            return slice.GetValue(measure);
        }
    }
}

namespace DevExpress.PivotGrid.PivotTable {
    /// <summary>How many fields a pivot table has in each area (hidden data fields apart).</summary>
    public class PivotTableSchema {
        public int ColumnCount { get; set; }
        public int RowCount { get; set; }
        public int DataCount { get; set; }
        public int HiddenDataCount { get; set; }
    }
    /// <summary>A data cell's value and its text.</summary>
    public class PivotTableValue {
        public PivotTableValue(object value, string displayText) { Value = value; DisplayText = displayText; }
        public object Value { get; private set; }
        public string DisplayText { get; private set; }
    }
    /// <summary>A value of a pivot axis: its level's value and text, and the unique values of its path from the outermost level down
    /// (empty for the axis root).</summary>
    public class AxisItem {
        readonly List<AxisItem> children = new List<AxisItem>();
        public AxisItem(AxisItem parent, object value, object uniqueValue, string displayText, object[] path) {
            Parent = parent; Value = value; UniqueValue = uniqueValue; DisplayText = displayText; Path = path ?? new object[0];
            if(parent != null) parent.children.Add(this);
        }
        public AxisItem Parent { get; private set; }
        public object Value { get; private set; }
        public object UniqueValue { get; private set; }
        public string DisplayText { get; private set; }
        public object[] Path { get; private set; }
        public int Level { get { return Path.Length - 1; } }
        public IList<AxisItem> Children { get { return children; } }
        /// <summary>This item and every item under it, depth first.</summary>
        public IEnumerable<AxisItem> GetItems() {
            yield return this;
            foreach(AxisItem child in children)
                foreach(AxisItem item in child.GetItems()) yield return item;
        }
        /// <summary>The item (this one or under it) whose path is the given one; null when there is none.</summary>
        public AxisItem Find(object[] path) { return GetItems().FirstOrDefault(i => SamePath(i.Path, path)); }
        public static bool SamePath(object[] a, object[] b) {
            if(a == null || b == null) return a == b;
            return a.Length == b.Length && a.Zip(b, (x, y) => Equals(x, y)).All(e => e);
        }
    }
    /// <summary>A key of two objects compared by reference (a column item and a row item; null stands for an axis' grand total).</summary>
    public sealed class PairRefKey<T> where T : class {
        public PairRefKey(T first, T second) { First = first; Second = second; }
        public T First { get; private set; }
        public T Second { get; private set; }
        public override bool Equals(object obj) { var other = obj as PairRefKey<T>; return other != null && ReferenceEquals(First, other.First) && ReferenceEquals(Second, other.Second); }
        public override int GetHashCode() {
            return (First == null ? 0 : System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(First)) * 397 ^ (Second == null ? 0 : System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(Second));
        }
    }
    /// <summary>The cells at one column and row: by the index of the measure.</summary>
    public class PivotGridThinClientDataCollection {
        public Dictionary<int, PivotTableValue> Data { get; } = new Dictionary<int, PivotTableValue>();
    }
    /// <summary>What a thin-client pivot grid shows: the column and row values and the cells at them.</summary>
    public class PivotTableData {
        public PivotTableData(AxisItem columnRoot, AxisItem rowRoot, Dictionary<PairRefKey<AxisItem>, PivotGridThinClientDataCollection> cells, string[] measures, bool valuesInRows) {
            ColumnRoot = columnRoot; RowRoot = rowRoot; Cells = cells; Measures = measures; ValuesInRows = valuesInRows;
        }
        public AxisItem ColumnRoot { get; private set; }
        public AxisItem RowRoot { get; private set; }
        public Dictionary<PairRefKey<AxisItem>, PivotGridThinClientDataCollection> Cells { get; private set; }
        public string[] Measures { get; private set; }
        public bool ValuesInRows { get; private set; }
        public AxisItem GetRoot(bool isColumn) { return isColumn ? ColumnRoot : RowRoot; }
        /// <summary>The cell of a measure at a column and row item (null items: the grand totals); null when there is none.</summary>
        public PivotTableValue GetCell(AxisItem column, AxisItem row, int measureIndex) {
            PivotGridThinClientDataCollection cells;
            PivotTableValue value;
            return Cells.TryGetValue(new PairRefKey<AxisItem>(column == ColumnRoot ? null : column, row == RowRoot ? null : row), out cells) && cells.Data.TryGetValue(measureIndex, out value) ? value : null;
        }
    }
}

namespace DevExpress.PivotGrid.CollapseState {
    /// <summary>One collapsed value: the unique values of its path.</summary>
    public class CollapsedStateRow {
        public CollapsedStateRow(object[] values) { Values = values; }
        public object[] Values { get; private set; }
    }
    /// <summary>The collapsed values of one level.</summary>
    public class CollapsedStateLevel : List<CollapsedStateRow> { }
    /// <summary>The collapsed values of an axis by level: entry i holds the values of level i.</summary>
    public class CollapsedStateLevelList {
        readonly List<CollapsedStateLevel> levels = new List<CollapsedStateLevel>();
        public CollapsedStateLevel this[int level] { get { return levels[level]; } }
        /// <summary>The number of level entries (rows of this list), the last being the deepest level with a collapsed value.</summary>
        public int AllRowsCount { get { return levels.Count; } }
        public void Add(object[] values) {
            int level = values.Length - 1;
            while(levels.Count <= level) levels.Add(new CollapsedStateLevel());
            levels[level].Add(new CollapsedStateRow(values));
        }
    }
    public class CollapsedState {
        public CollapsedStateLevelList Rows { get; } = new CollapsedStateLevelList();
    }
    /// <summary>The collapsed values of both axes of a pivot grid.</summary>
    public class UniversalCollapseState {
        public CollapsedState ColumnCollapsedState { get; } = new CollapsedState();
        public CollapsedState RowCollapsedState { get; } = new CollapsedState();
    }
}

namespace DevExpress.PivotGrid.Internal.ThinClientDataSource {
    using DevExpress.DashboardCommon;
    using DevExpress.PivotGrid.CollapseState;
    using DevExpress.PivotGrid.PivotTable;
    /// <summary>Builds what a thin-client pivot grid shows from an item's data: the column and row values under two points and the
    /// measures' cells at each pair of them (the axis roots are the grand totals).</summary>
    public class PivotGridThinClientDataBuilder {
        readonly MultiDimensionalData data;
        readonly AxisPoint columnsRoot, rowsRoot;
        readonly string[] measures;
        readonly bool valuesInRows;
        readonly Dictionary<AxisItem, AxisPoint> points = new Dictionary<AxisItem, AxisPoint>();
        AxisItem columnRootItem, rowRootItem;
        public PivotGridThinClientDataBuilder(MultiDimensionalData data, string[] measures, ConditionalFormattingModel conditionalModel, bool valuesInRows)
            : this(data, data == null ? null : data.GetAxisRoot(DimensionType.Column.ToString()), data == null ? null : data.GetAxisRoot(DimensionType.Row.ToString()), measures, conditionalModel, valuesInRows) { }
        public PivotGridThinClientDataBuilder(MultiDimensionalData data, AxisPoint columnsRoot, AxisPoint rowsRoot, string[] measures, ConditionalFormattingModel conditionalModel, bool valuesInRows) {
            this.data = data; this.columnsRoot = columnsRoot; this.rowsRoot = rowsRoot; this.measures = measures ?? new string[0]; this.valuesInRows = valuesInRows;
            ConditionalModel = conditionalModel;
        }
        public ConditionalFormattingModel ConditionalModel { get; private set; }
        AxisItem ColumnRootItem { get { return columnRootItem ?? (columnRootItem = CreateItems(columnsRoot, null)); } }
        AxisItem RowRootItem { get { return rowRootItem ?? (rowRootItem = CreateItems(rowsRoot, null)); } }
        AxisItem CreateItems(AxisPoint point, AxisItem parent) {
            object[] path = point == null ? new object[0] : point.RootPath.Select(p => p.UniqueValue).ToArray();
            var item = new AxisItem(parent, point == null ? null : point.Value, point == null ? null : point.UniqueValue, point == null ? string.Empty : point.DisplayText, path);
            if(point != null) {
                points[item] = point;
                foreach(AxisPoint child in point.ChildItems) CreateItems(child, item);
            }
            return item;
        }
        public PivotTableData GetClientData() { return new PivotTableData(ColumnRootItem, RowRootItem, GetData(), measures, valuesInRows); }
        /// <summary>The cells: every column item (the root as null) with every row item, each measure's value (through its converter) and text.</summary>
        public Dictionary<PairRefKey<AxisItem>, PivotGridThinClientDataCollection> GetData() {
            var result = new Dictionary<PairRefKey<AxisItem>, PivotGridThinClientDataCollection>();
            if(data == null) return result;
            var descriptors = measures.Select(m => data.GetMeasureDescriptorByID(m)).ToArray();
            foreach(AxisItem column in ColumnRootItem.GetItems())
                foreach(AxisItem row in RowRootItem.GetItems()) {
                    var cells = new PivotGridThinClientDataCollection();
                    for(int i = 0; i < descriptors.Length; i++) {
                        if(descriptors[i] == null) continue;
                        MeasureValue value = data.GetValue(PointOf(column), PointOf(row), descriptors[i]);
                        object converted = descriptors[i].Converter != null ? descriptors[i].Converter(value.Value) : value.Value;
                        cells.Data[i] = new PivotTableValue(converted, value.DisplayText);
                    }
                    result[new PairRefKey<AxisItem>(column == ColumnRootItem ? null : column, row == RowRootItem ? null : row)] = cells;
                }
            return result;
        }
        AxisPoint PointOf(AxisItem item) { AxisPoint point; return points.TryGetValue(item, out point) ? point : null; }
        /// <summary>The values under the expanded value of an axis, depth first.</summary>
        public List<AxisItem> GetExpandHierarchy(bool isColumn) { return (isColumn ? ColumnRootItem : RowRootItem).GetItems().Skip(1).ToList(); }
        /// <summary>The unique-value paths of the values of both axes, by item.</summary>
        public Dictionary<AxisItem, object[]> GetValues(bool isColumn) {
            return ColumnRootItem.GetItems().Concat(RowRootItem.GetItems()).ToDictionary(i => i, i => i.Path);
        }
    }
    /// <summary>A value of a thin-client pivot grid is expanded or collapsed. For an expand whose values were never loaded, the handler
    /// adds the values under it (AddExpandHierarchyItem) and their cells (AddDataItem) and hands the request back with ProcessExpandValue.</summary>
    public class ChangeValueExpandStateRequestedEventArgs : EventArgs {
        public ChangeValueExpandStateRequestedEventArgs(bool isColumn, object[] values, bool expand, bool isDataRequired) {
            IsColumn = isColumn; Values = values; Expand = expand; IsDataRequired = isDataRequired;
        }
        public bool IsColumn { get; private set; }
        public object Values { get; private set; }
        public bool Expand { get; private set; }
        public bool IsDataRequired { get; private set; }
        public List<AxisItem> ExpandHierarchy { get; } = new List<AxisItem>();
        public List<Tuple<AxisItem, object[], int, PivotTableValue>> DataItems { get; } = new List<Tuple<AxisItem, object[], int, PivotTableValue>>();
        public void AddExpandHierarchyItem(AxisItem item) { ExpandHierarchy.Add(item); }
        /// <summary>A cell: the value on the expanded axis, the path of the value on the other axis (null: its grand total), the measure's index.</summary>
        public void AddDataItem(AxisItem expandAxisItem, object[] otherAxisValues, int measureIndex, PivotTableValue value) {
            DataItems.Add(Tuple.Create(expandAxisItem, otherAxisValues, measureIndex, value));
        }
    }
    /// <summary>The pivot table a grid shows from a thin-client data source: it keeps which values are collapsed.</summary>
    public class ThinClientPivotTable {
        readonly List<object[]> collapsedColumns = new List<object[]>(), collapsedRows = new List<object[]>();
        List<object[]> Collapsed(bool isColumn) { return isColumn ? collapsedColumns : collapsedRows; }
        public bool IsCollapsed(bool isColumn, object[] values) { return Collapsed(isColumn).Any(v => AxisItem.SamePath(v, values)); }
        public void SetCollapsed(bool isColumn, object[] values, bool collapsed) {
            Collapsed(isColumn).RemoveAll(v => AxisItem.SamePath(v, values));
            if(collapsed) Collapsed(isColumn).Add(values);
        }
        /// <summary>The collapsed values of both axes, by level; clearAfterSave also forgets them here.</summary>
        public UniversalCollapseState SaveCollapsedState(bool clearAfterSave) {
            var state = new UniversalCollapseState();
            foreach(object[] values in collapsedColumns) state.ColumnCollapsedState.Rows.Add(values);
            foreach(object[] values in collapsedRows) state.RowCollapsedState.Rows.Add(values);
            if(clearAfterSave) { collapsedColumns.Clear(); collapsedRows.Clear(); }
            return state;
        }
    }
    public interface IPivotGridDataSource {
        ThinClientPivotTable Table { get; }
    }
    /// <summary>A pivot grid's data source over data built on a server: it shows the values it was given, asks its handler for the
    /// values under a value expanded for the first time, and merges what the handler sends back.</summary>
    public class PivotGridThinClientDataSource : IPivotGridDataSource, IDisposable {
        readonly ThinClientPivotTable table = new ThinClientPivotTable();
        public PivotGridThinClientDataSource(PivotTableSchema schema, PivotTableData data) { Schema = schema; Data = data; }
        public PivotTableSchema Schema { get; private set; }
        public PivotTableData Data { get; private set; }
        public bool AutoExpandColumnGroups { get; set; }
        public bool AutoExpandRowGroups { get; set; }
        public bool IsDisposed { get; private set; }
        public event EventHandler<ChangeValueExpandStateRequestedEventArgs> ChangeValueExpandStateRequested;
        ThinClientPivotTable IPivotGridDataSource.Table { get { return table; } }
        /// <summary>Expands or collapses the value of an axis at the path; an expand of a value with nothing loaded under it needs data.</summary>
        public void ChangeExpandState(bool isColumn, object[] values, bool expand) {
            if(IsDisposed) throw new ObjectDisposedException(GetType().Name);
            table.SetCollapsed(isColumn, values, !expand);
            AxisItem item = Data.GetRoot(isColumn).Find(values);
            var handler = ChangeValueExpandStateRequested;
            if(handler != null) handler(this, new ChangeValueExpandStateRequestedEventArgs(isColumn, values, expand, expand && (item == null || item.Children.Count == 0)));
        }
        /// <summary>Merges the values and cells the handler added to the request under the expanded value.</summary>
        public void ProcessExpandValue(ChangeValueExpandStateRequestedEventArgs e) {
            AxisItem root = Data.GetRoot(e.IsColumn), otherRoot = Data.GetRoot(!e.IsColumn);
            var merged = new Dictionary<AxisItem, AxisItem>();
            foreach(AxisItem item in e.ExpandHierarchy) merged[item] = Ensure(root, item.Path, item);
            foreach(var cell in e.DataItems) {
                AxisItem expandItem;
                if(!merged.TryGetValue(cell.Item1, out expandItem)) expandItem = Ensure(root, cell.Item1.Path, cell.Item1);
                AxisItem otherItem = cell.Item2 == null ? null : otherRoot.Find(cell.Item2);
                AxisItem column = e.IsColumn ? expandItem : otherItem, row = e.IsColumn ? otherItem : expandItem;
                var key = new PairRefKey<AxisItem>(column == Data.ColumnRoot ? null : column, row == Data.RowRoot ? null : row);
                PivotGridThinClientDataCollection cells;
                if(!Data.Cells.TryGetValue(key, out cells)) Data.Cells[key] = cells = new PivotGridThinClientDataCollection();
                cells.Data[cell.Item3] = cell.Item4;
            }
        }
        /// <summary>The item at the path under the root, made (with the values above it) from the sent item when the grid lacks it.</summary>
        static AxisItem Ensure(AxisItem root, object[] path, AxisItem source) {
            AxisItem found = root.Find(path);
            if(found != null) return found;
            AxisItem parent = path.Length <= 1 ? root : Ensure(root, path.Take(path.Length - 1).ToArray(), source.Parent);
            return source == null ? new AxisItem(parent, path[path.Length - 1], path[path.Length - 1], Convert.ToString(path[path.Length - 1], CultureInfo.CurrentCulture), path)
                : new AxisItem(parent, source.Value, source.UniqueValue, source.DisplayText, path);
        }
        public void Dispose() { ChangeValueExpandStateRequested = null; IsDisposed = true; }
    }
}

namespace DevExpress.PivotGrid.PivotTable.Data {
    /// <summary>The suffixes of the columns a pivot's drill-down rows carry besides the values ("ColumnDisplayText" ...).</summary>
    public static class DataColumns {
        public const string DisplayText = "DisplayText";
    }
}

namespace DevExpress.DashboardCommon {
    public enum MapLegendOrientation { Vertical, Horizontal }
    public enum WeightedLegendType { Linear, Nested }
    /// <summary>The region a map shows: its centre and its edges, and whether the viewer leaves a margin around it.</summary>
    public class MapViewport {
        public double CenterPointLatitude { get; set; }
        public double CenterPointLongitude { get; set; }
        public double TopLatitude { get; set; } = 90;
        public double BottomLatitude { get; set; } = -90;
        public double LeftLongitude { get; set; } = -180;
        public double RightLongitude { get; set; } = 180;
        public bool CreateViewerPaddings { get; set; } = true;
    }
    /// <summary>The region the client shows, sent with a request for clustered points.</summary>
    public class MapViewportState {
        public double CenterPointLatitude { get; set; }
        public double CenterPointLongitude { get; set; }
        public double TopLatitude { get; set; }
        public double BottomLatitude { get; set; }
        public double LeftLongitude { get; set; }
        public double RightLongitude { get; set; }
    }
    /// <summary>What the server clusters a geo point map's points for: the client's size and region.</summary>
    public class MapClusterizationRequestInfo {
        public System.Drawing.Size ClientSize { get; set; }
        public MapViewportState Viewport { get; set; }
    }
    public interface IMapItemAttribute {
        string Name { get; }
        object Value { get; }
    }
    public class MapShapeItemAttribute : IMapItemAttribute {
        public string Name { get; set; }
        public object Value { get; set; }
    }
    /// <summary>A shape of a map's geometry (a region or a dot) with its attributes (name, code ...).</summary>
    public abstract class MapShapeItem {
        public List<MapShapeItemAttribute> Attributes { get; } = new List<MapShapeItemAttribute>();
    }
    public class MapShapeDot : MapShapeItem {
        public double Latitude { get; set; }
        public double Longitude { get; set; }
    }
    public class MapShapePoint {
        public MapShapePoint(double latitude, double longitude) { Latitude = latitude; Longitude = longitude; }
        public double Latitude { get; private set; }
        public double Longitude { get; private set; }
    }
    public class MapShapeBoundary {
        public List<MapShapePoint> Points { get; } = new List<MapShapePoint>();
    }
    /// <summary>One ring of a region and the holes cut in it.</summary>
    public class MapShapeSegment {
        public bool IsClosed { get; set; } = true;
        public bool IsFilled { get; set; } = true;
        public List<MapShapePoint> Points { get; } = new List<MapShapePoint>();
        public List<MapShapeBoundary> Boundaries { get; } = new List<MapShapeBoundary>();
    }
    public class MapShapePath : MapShapeItem {
        public List<MapShapeSegment> Segments { get; } = new List<MapShapeSegment>();
    }
}

namespace DevExpress.DashboardCommon.Native {
    public static class Helper {
        /// <summary>A value read as a number (0 for null and for what is not a number).</summary>
        public static double ConvertToDouble(object value) {
            if(value == null || value is DBNull) return 0;
            try { return Convert.ToDouble(value, CultureInfo.InvariantCulture); }
            catch(FormatException) { return 0; }
            catch(InvalidCastException) { return 0; }
        }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    public partial class DashboardItemDataInfo {
        /// <summary>What the data was loaded for: all of the item, or only what the map's new centre needs.</summary>
        public XpfItemDataUpdateType UpdateType { get; set; }
    }
}

namespace DevExpress.DashboardCommon.Native.DashboardRestfulService {
    public partial class XpfItemState {
        public MapClusterizationRequestInfo ClusterizationInfo { get; set; }
    }
}

namespace DevExpress.DashboardCommon.ViewModel {
    public partial class TooltipDataItemViewModel {
        public string DataId { get; set; }
        public string Caption { get; set; }
    }
    public partial class MapLegendViewModel {
        public bool Visible { get; set; }
        public MapLegendOrientation Orientation { get; set; }
        public MapLegendPosition Position { get; set; }
    }
    public partial class WeightedLegendViewModel : MapLegendViewModel {
        public WeightedLegendType Type { get; set; }
    }
    public partial class MapColorizerViewModel {
        public List<double> RangeStops { get; set; } = new List<double>();
        /// <summary>The stops are percents of the data's range (0 the least value, 100 the greatest).</summary>
        public bool UsePercentRangeStops { get; set; }
    }
    /// <summary>How a choropleth map colours its regions: by the shape attribute that binds a region to the data.</summary>
    public abstract partial class ChoroplethColorizerViewModel {
        public string AttributeName { get; set; }
    }
    public partial class MapValueColorizerViewModel {
        public string ValueId { get; set; }
        public string ValueName { get; set; }
        public MapColorizerViewModel Colorizer { get; set; } = new MapColorizerViewModel();
    }
    public partial class MapDeltaColorizerViewModel {
        public string DeltaValueId { get; set; }
        public DeltaValueType DeltaValueType { get; set; }
        public string DeltaValueName { get; set; }
        public string ActualValueName { get; set; }
    }
    public partial class MapDashboardItemViewModel {
        public MapViewport Viewport { get; set; } = new MapViewport();
        public bool LockNavigation { get; set; }
        public string ShapeTitleAttributeName { get; set; }
        /// <summary>The shapes of the map's geometry.</summary>
        public MapShapeItem[] MapItems { get; set; } = new MapShapeItem[0];
    }
    public partial class ChoroplethMapDashboardItemViewModel {
        public ChoroplethColorizerViewModel ChoroplethColorizer { get; set; }
        /// <summary>The dimension whose values the regions' attribute holds.</summary>
        public string AttributeDimensionId { get; set; }
        public bool IncludeSummaryValueToShapeTitle { get; set; }
        public string ToolTipAttributeName { get; set; }
        public IList<TooltipDataItemViewModel> TooltipMeasures { get; set; } = new List<TooltipDataItemViewModel>();
        public MapLegendViewModel Legend { get; set; } = new MapLegendViewModel();
    }
    /// <summary>The maps that place points by latitude and longitude: their tooltips and whether near points are clustered.</summary>
    public abstract partial class GeoPointMapDashboardItemViewModelBase : MapDashboardItemViewModel {
        public bool EnableClustering { get; set; }
        public IList<TooltipDataItemViewModel> TooltipDimensions { get; set; } = new List<TooltipDataItemViewModel>();
        public IList<TooltipDataItemViewModel> TooltipMeasures { get; set; } = new List<TooltipDataItemViewModel>();
    }
    public partial class GeoPointMapDashboardItemViewModel {
        public string ValueId { get; set; }
    }
    public partial class BubbleMapDashboardItemViewModel {
        public string WeightId { get; set; }
        public string ColorId { get; set; }
        public MapColorizerViewModel Colorizer { get; set; } = new MapColorizerViewModel();
        public MapLegendViewModel ColorLegend { get; set; } = new MapLegendViewModel();
        public WeightedLegendViewModel WeightedLegend { get; set; } = new WeightedLegendViewModel();
    }
    public partial class PieMapDashboardItemViewModel {
        /// <summary>The measures of the pies; without an argument each is a segment.</summary>
        public IList<string> Values { get; set; } = new List<string>();
        /// <summary>The dimension that splits a pie into segments; null when the measures are the segments.</summary>
        public string ArgumentDataId { get; set; }
        public bool IsWeighted { get; set; }
        public MapLegendViewModel ColorLegend { get; set; } = new MapLegendViewModel();
        public WeightedLegendViewModel WeightedLegend { get; set; } = new WeightedLegendViewModel();
    }
}

namespace DevExpress.DashboardCommon {
    using DevExpress.DashboardCommon.ViewModel;
    /// <summary>A choropleth map's values by region: a region's attribute value is matched to a value of the attribute dimension
    /// (as the attribute's type reads it), and the measures are read at that value.</summary>
    public class ChoroplethMapViewerDataController {
        const string AxisName = "Default";
        readonly MultiDimensionalData data;
        readonly string attributeDimensionId;
        Dictionary<object, AxisPoint> resolver = new Dictionary<object, AxisPoint>();
        Type resolverType;
        public ChoroplethMapViewerDataController(MultiDimensionalData data, string attributeDimensionId) {
            this.data = data; this.attributeDimensionId = attributeDimensionId;
            UpdateResolver(null);
        }
        IEnumerable<AxisPoint> Points {
            get {
                AxisPoint root = data == null ? null : data.GetAxisRoot(AxisName);
                if(root == null) return Enumerable.Empty<AxisPoint>();
                return root.GetAllAxisPoints(false).Where(p => attributeDimensionId == null || (p.Dimension != null && p.Dimension.ID == attributeDimensionId));
            }
        }
        public bool HasRecords { get { return Points.Any(); } }
        /// <summary>Matches the regions' attribute values, of the given type, to the dimension's values (by their text when no type is given).</summary>
        public void UpdateResolver(Type attributeType) {
            resolverType = attributeType;
            resolver = new Dictionary<object, AxisPoint>();
            foreach(AxisPoint point in Points) {
                object key = Key(point.Value);
                if(key != null && !resolver.ContainsKey(key)) resolver[key] = point;
            }
        }
        object Key(object value) {
            if(value == null || value is DBNull) return null;
            if(resolverType != null && resolverType != typeof(string)) {
                try { return Convert.ChangeType(value, resolverType, CultureInfo.InvariantCulture); }
                catch(FormatException) { return null; }
                catch(InvalidCastException) { return null; }
            }
            return Convert.ToString(value, CultureInfo.InvariantCulture);
        }
        AxisPoint Resolve(object attributeValue) { object key = Key(attributeValue); AxisPoint point; return key != null && resolver.TryGetValue(key, out point) ? point : null; }
        /// <summary>The unique value of the region's dimension value; null when the data has none for the region.</summary>
        public object GetUniqueValue(object attributeValue) { AxisPoint point = Resolve(attributeValue); return point == null ? null : point.UniqueValue; }
        public object GetValue(object attributeValue, string measureId) { AxisPoint point = Resolve(attributeValue); return point == null ? null : data.GetSlice(point).GetValue(measureId).Value; }
        public string GetDisplayText(object attributeValue, string measureId) { AxisPoint point = Resolve(attributeValue); return point == null ? null : data.GetSlice(point).GetValue(measureId).DisplayText; }
        public DeltaValue GetDeltaValue(object attributeValue, string deltaId) {
            AxisPoint point = Resolve(attributeValue);
            DeltaDescriptor delta = data == null ? null : data.GetDeltaDescriptorById(deltaId);
            return point == null || delta == null ? null : data.GetSlice(point).GetValue(delta);
        }
        /// <summary>The least and greatest value of the measure over the regions (0, 0 when there is none).</summary>
        public Tuple<double, double> GetMinMaxValues(string measureId) {
            var values = Points.Select(p => data.GetSlice(p).GetValue(measureId).Value).Where(v => v != null && !(v is DBNull)).Select(Native.Helper.ConvertToDouble).ToList();
            return values.Count == 0 ? Tuple.Create(0.0, 0.0) : Tuple.Create(values.Min(), values.Max());
        }
        public ValueFormatViewModel GetMeasureFormat(string measureId) {
            MeasureDescriptor measure = data == null ? null : data.GetMeasureDescriptorByID(measureId);
            return measure == null ? null : measure.InternalDescriptor.Format;
        }
    }
    /// <summary>The colour a pie segment's argument takes, its text, and the index it is coloured by.</summary>
    public class DashboardMapPieArgument {
        static readonly int[] Palette = { unchecked((int)0xFF5F8BCB), unchecked((int)0xFFF0A030), unchecked((int)0xFF4CA64C), unchecked((int)0xFFD64541),
            unchecked((int)0xFF9467BD), unchecked((int)0xFF8C564B), unchecked((int)0xFFE377C2), unchecked((int)0xFF7F7F7F), unchecked((int)0xFFBCBD22), unchecked((int)0xFF17BECF) };
        public DashboardMapPieArgument(object value, string displayText, int index) { Value = value; DisplayText = displayText; Index = index; }
        public object Value { get; private set; }
        public string DisplayText { get; private set; }
        public int Index { get; internal set; }
        public System.Drawing.Color Color { get { return System.Drawing.Color.FromArgb(Palette[Math.Max(0, Index) % Palette.Length]); } }
        public override string ToString() { return DisplayText; }
    }
    /// <summary>Where a geo point map item is and what its tooltip says, read from a row of the map's data.</summary>
    public abstract class DashboardMapGeoItem {
        protected DashboardMapGeoItem(GeoPointMapMultiDimensionalDataSource data, int index) {
            Latitude = data.GetValue(index, "Latitude");
            Longitude = data.GetValue(index, "Longitude");
            LatitudeSelection = data.GetValue(index, "LatitudeSelection");
            LongitudeSelection = data.GetValue(index, "LongitudeSelection");
            object count = data.GetValue(index, "ClusteredCount");
            ClusteredCount = count == null ? 1 : Convert.ToInt32(count, CultureInfo.InvariantCulture);
            TooltipDimensions = data.GetValue(index, "TooltipDimensions") as IList<string> ?? new List<string>();
            TooltipMeasures = data.GetValue(index, "TooltipMeasures") as IList<object> ?? new List<object>();
            MainTooltip = data.GetValue(index, "MainTooltip") as IList<string> ?? new List<string>();
        }
        public object Latitude { get; private set; }
        public object Longitude { get; private set; }
        public object LatitudeSelection { get; private set; }
        public object LongitudeSelection { get; private set; }
        public int ClusteredCount { get; private set; }
        public IList<string> TooltipDimensions { get; private set; }
        public IList<object> TooltipMeasures { get; private set; }
        public IList<string> MainTooltip { get; protected set; }
    }
    /// <summary>A bubble of a bubble map: its size measure (Weight) and colour measure (Color) as numbers.</summary>
    public class DashboardMapBubble : DashboardMapGeoItem {
        public DashboardMapBubble(BubbleMapDashboardItemViewModel viewModel, Viewer.BubbleMapMultiDimensionalDataSource data, int index) : base(data, index) {
            Weight = viewModel.WeightId == null ? 1 : Native.Helper.ConvertToDouble(data.GetValue(index, "Weight"));
            Color = viewModel.ColorId == null ? 0 : Native.Helper.ConvertToDouble(data.GetValue(index, "Color"));
        }
        public double Weight { get; private set; }
        public double Color { get; private set; }
    }
    /// <summary>A segment of a map pie: the pie it belongs to (PieItemDataMember, its location), its argument and its value.</summary>
    public class DashboardMapPieSegment : DashboardMapGeoItem {
        public DashboardMapPieSegment(PieMapDashboardItemViewModel viewModel, Viewer.PieMapMultiDimensionalDataSource data, int index) : base(data, index) {
            PieItemDataMember = string.Format(CultureInfo.InvariantCulture, "{0}|{1}", LatitudeSelection, LongitudeSelection);
        }
        public string PieItemDataMember { get; private set; }
        public DashboardMapPieArgument Argument { get; private set; }
        public double Value { get; private set; }
        /// <summary>A segment by the row's argument: the pie's first measure at that argument.</summary>
        public void Fill(PieMapDashboardItemViewModel viewModel, Viewer.PieMapMultiDimensionalDataSource data, int index) {
            Argument = new DashboardMapPieArgument(data.GetValue(index, "Argument"), Convert.ToString(data.GetValue(index, "ArgumentDisplayText"), CultureInfo.CurrentCulture), 0);
            Value = viewModel.Values.Count == 0 ? 0 : Native.Helper.ConvertToDouble(data.GetValue(index, viewModel.Values[0]));
        }
        /// <summary>The segment of the measure (the valueIndex-th of the pie): its value at the row, coloured by the measure.</summary>
        public void Fill(string valueId, Viewer.PieMapMultiDimensionalDataSource data, int index, int valueIndex) {
            Argument = new DashboardMapPieArgument(valueId, data.GetMeasureName(valueId), valueIndex);
            Value = Native.Helper.ConvertToDouble(data.GetValue(index, valueId));
        }
        public void SetPieArgumentIndex(int index) { Argument.Index = index; }
    }
}

namespace DevExpress.DashboardCommon.Viewer {
    using DevExpress.DashboardCommon.ViewModel;
    public partial class BubbleMapMultiDimensionalDataSource : GeoPointMapMultiDimensionalDataSource {
        public BubbleMapMultiDimensionalDataSource(System.ComponentModel.PropertyDescriptorCollection properties) : base(properties) { }
        public ValueFormatViewModel ColorFormat { get; set; }
        public ValueFormatViewModel WeightFormat { get; set; }
        public ValueFormatViewModel GetColorFormat() { return ColorFormat; }
        public ValueFormatViewModel GetWeightFormat() { return WeightFormat; }
    }
    public partial class PieMapMultiDimensionalDataSource : GeoPointMapMultiDimensionalDataSource {
        public PieMapMultiDimensionalDataSource(System.ComponentModel.PropertyDescriptorCollection properties) : base(properties) { }
        public ValueFormatViewModel ValueFormat { get; set; }
        public ValueFormatViewModel GetValueFormat() { return ValueFormat; }
        internal Func<string, string> MeasureNames { get; set; }
        public string GetMeasureName(string measureId) { return MeasureNames == null ? measureId : MeasureNames(measureId); }
    }
    /// <summary>The rows of a geo point, bubble or pie map: one per location (latitude, then longitude, on the "Default" axis), or for a
    /// pie split by an argument one per location and argument. Each row holds the location and the selection values, the item's measures,
    /// the tooltip's dimension texts (the values of those dimensions under the location), measure texts and main lines.</summary>
    public class GeoPointMapViewerDataController {
        const string AxisName = "Default";
        readonly GeoPointMapDashboardItemViewModelBase viewModel;
        readonly MultiDimensionalData data;
        public GeoPointMapViewerDataController(GeoPointMapDashboardItemViewModelBase viewModel, MultiDimensionalData data) { this.viewModel = viewModel; this.data = data; }
        sealed class Row {
            public AxisPoint Location;
            public AxisPoint Argument;
        }
        sealed class RowPropertyDescriptor : ReadOnlyPropertyDescriptor {
            readonly Func<Row, object> read;
            public RowPropertyDescriptor(string name, Func<Row, object> read) : base(name) { this.read = read; }
            public override Type PropertyType { get { return typeof(object); } }
            public override object GetValue(object component) { var row = component as Row; return row == null ? null : read(row); }
        }
        MeasureValue Cell(Row row, string measureId) {
            MultiDimensionalData slice = data.GetSlice(row.Argument ?? row.Location);
            return slice.GetValue(measureId);
        }
        string MeasureName(string id) { MeasureDescriptor measure = data.GetMeasureDescriptorByID(id); return measure != null ? measure.Name : id; }
        ValueFormatViewModel MeasureFormat(string id) { MeasureDescriptor measure = id == null ? null : data.GetMeasureDescriptorByID(id); return measure == null ? null : measure.InternalDescriptor.Format; }
        IList<string> TooltipDimensionTexts(Row row) {
            return viewModel.TooltipDimensions.Select(d => string.Join(", ", row.Location.GetAxisPointsByDimension(new DimensionDescriptor(d.DataId, d.Caption), false).Select(p => p.DisplayText).Distinct())).ToList();
        }
        public GeoPointMapMultiDimensionalDataSource GetDataSource() {
            var pie = viewModel as PieMapDashboardItemViewModel;
            var bubble = viewModel as BubbleMapDashboardItemViewModel;
            var geoPoint = viewModel as GeoPointMapDashboardItemViewModel;
            var properties = new System.ComponentModel.PropertyDescriptorCollection(null);
            properties.Add(new RowPropertyDescriptor("Latitude", r => r.Location.Parent.Value));
            properties.Add(new RowPropertyDescriptor("Longitude", r => r.Location.Value));
            properties.Add(new RowPropertyDescriptor("LatitudeSelection", r => r.Location.Parent.UniqueValue));
            properties.Add(new RowPropertyDescriptor("LongitudeSelection", r => r.Location.UniqueValue));
            properties.Add(new RowPropertyDescriptor("TooltipDimensions", r => TooltipDimensionTexts(r)));
            properties.Add(new RowPropertyDescriptor("TooltipMeasures", r => viewModel.TooltipMeasures.Select(m => (object)Cell(r, m.DataId).DisplayText).ToList()));
            var main = new List<string>();
            if(geoPoint != null && geoPoint.ValueId != null) main.Add(geoPoint.ValueId);
            if(bubble != null) { if(bubble.WeightId != null) main.Add(bubble.WeightId); if(bubble.ColorId != null && bubble.ColorId != bubble.WeightId) main.Add(bubble.ColorId); }
            properties.Add(new RowPropertyDescriptor("MainTooltip", r => main.Select(id => MeasureName(id) + ": " + Cell(r, id).DisplayText).ToList()));
            GeoPointMapMultiDimensionalDataSource result;
            if(geoPoint != null) {
                properties.Add(new RowPropertyDescriptor("Value", r => geoPoint.ValueId == null ? null : Cell(r, geoPoint.ValueId).Value));
                properties.Add(new RowPropertyDescriptor("DisplayText", r => geoPoint.ValueId == null ? null : Cell(r, geoPoint.ValueId).DisplayText));
                result = new GeoPointMapMultiDimensionalDataSource(properties);
            }
            else if(bubble != null) {
                properties.Add(new RowPropertyDescriptor("Weight", r => bubble.WeightId == null ? null : Cell(r, bubble.WeightId).Value));
                properties.Add(new RowPropertyDescriptor("Color", r => bubble.ColorId == null ? null : Cell(r, bubble.ColorId).Value));
                result = new BubbleMapMultiDimensionalDataSource(properties) { ColorFormat = MeasureFormat(bubble.ColorId), WeightFormat = MeasureFormat(bubble.WeightId) };
            }
            else {
                properties.Add(new RowPropertyDescriptor("Argument", r => r.Argument == null ? null : r.Argument.Value));
                properties.Add(new RowPropertyDescriptor("ArgumentDisplayText", r => r.Argument == null ? null : r.Argument.DisplayText));
                foreach(string id in pie == null ? new string[0] : pie.Values.ToArray()) {
                    string measureId = id;
                    properties.Add(new RowPropertyDescriptor(measureId, r => Cell(r, measureId).Value));
                }
                result = new PieMapMultiDimensionalDataSource(properties) { ValueFormat = pie == null ? null : MeasureFormat(pie.Values.FirstOrDefault()), MeasureNames = MeasureName };
            }
            AxisPoint root = data == null ? null : data.GetAxisRoot(AxisName);
            if(root == null) return result;
            foreach(AxisPoint location in root.GetAllAxisPoints(false).Where(p => p.RootPath.Count == 2)) {
                if(pie != null && pie.ArgumentDataId != null) {
                    foreach(AxisPoint argument in location.GetAllAxisPoints(false).Where(p => p.Dimension != null && p.Dimension.ID == pie.ArgumentDataId))
                        result.AddRow(new Row { Location = location, Argument = argument });
                }
                else result.AddRow(new Row { Location = location });
            }
            return result;
        }
    }
}
