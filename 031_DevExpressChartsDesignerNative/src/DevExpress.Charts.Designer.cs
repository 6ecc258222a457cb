namespace DevExpress.Charts.Designer.Native {
	using DevExpress.Mvvm.Native;
	using DevExpress.Xpf.Charts;
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Collections.ObjectModel;
	using System.Collections.Specialized;
	using System.ComponentModel;
	using System.Globalization;
	using System.Linq;
	using System.Windows;
	using System.Windows.Input;

	public class HolidaysPropertyGridModelCollection: DateTimePropertyGridModelCollection {
		public HolidaysPropertyGridModelCollection(WpfChartModel chartModel, WpfChartAxisModel axisModel)
			: base(chartModel, axisModel) {
		}
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			if(AllowExecuteCommand) {
				switch(e.Action) {
					case NotifyCollectionChangedAction.Add:
						foreach(DateTime value in e.NewItems) {
							((ICommand)new HolidaysAddDateTimeCommand(ChartModel, AxisModel)).Execute(value);
						}
						break;
					case NotifyCollectionChangedAction.Remove:
						foreach(DateTime value in e.OldItems) {
							((ICommand)new HolidaysRemoveDateTimeCommand(ChartModel, AxisModel)).Execute(value);
						}
						break;
					case NotifyCollectionChangedAction.Replace:
						for(int i = 0; i < e.NewItems.Count; i++) {
							((ICommand)new HolidaysReplaceDateTimeCommand(ChartModel, AxisModel)).Execute(new List<DateTime>() { (DateTime)e.OldItems[i], (DateTime)e.NewItems[i] });
						}
						break;
				}
			}
		}
		protected override IEnumerable<DateTime> GetCollection(WorkdaysOptions options) {
			return options.Holidays;
		}
	}
	public class ExactWorkdaysPropertyGridModelCollection: DateTimePropertyGridModelCollection {
		public ExactWorkdaysPropertyGridModelCollection(WpfChartModel chartModel, WpfChartAxisModel axisModel)
			: base(chartModel, axisModel) {
		}
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			if(AllowExecuteCommand) {
				switch(e.Action) {
					case NotifyCollectionChangedAction.Add:
						foreach(DateTime value in e.NewItems) {
							((ICommand)new ExactWorkdaysAddDateTimeCommand(ChartModel, AxisModel)).Execute(value);
						}
						break;
					case NotifyCollectionChangedAction.Remove:
						foreach(DateTime value in e.OldItems) {
							((ICommand)new ExactWorkdaysRemoveDateTimeCommand(ChartModel, AxisModel)).Execute(value);
						}
						break;
					case NotifyCollectionChangedAction.Replace:
						for(int i = 0; i < e.NewItems.Count; i++) {
							((ICommand)new ExactWorkdaysReplaceDateTimeCommand(ChartModel, AxisModel)).Execute(new List<DateTime>() { (DateTime)e.OldItems[i], (DateTime)e.NewItems[i] });
						}
						break;
				}
			}
		}
		protected override IEnumerable<DateTime> GetCollection(WorkdaysOptions options) {
			return options.ExactWorkdays;
		}
	}
	public class WeekdaysWrapper: List<Weekday> {

	}
	public class WeekdayEnumTypeConverter: EnumConverter {
		public static Weekday ConvertFromList(WeekdaysWrapper values) {
			Weekday result = 0;
			if(values != null) {
				foreach(Weekday value in values) {
					result |= value;
				}
			}
			return result;
		}
		public static WeekdaysWrapper ConvertToList(Weekday weekday) {
			WeekdaysWrapper result = new WeekdaysWrapper();
			if((weekday & Weekday.Monday) > 0) {
				result.Add(Weekday.Monday);
			}
			if((weekday & Weekday.Tuesday) > 0) {
				result.Add(Weekday.Tuesday);
			}
			if((weekday & Weekday.Wednesday) > 0) {
				result.Add(Weekday.Wednesday);
			}
			if((weekday & Weekday.Thursday) > 0) {
				result.Add(Weekday.Thursday);
			}
			if((weekday & Weekday.Friday) > 0) {
				result.Add(Weekday.Friday);
			}
			if((weekday & Weekday.Saturday) > 0) {
				result.Add(Weekday.Saturday);
			}
			if((weekday & Weekday.Sunday) > 0) {
				result.Add(Weekday.Sunday);
			}
			return result;
		}
		public WeekdayEnumTypeConverter(): this(typeof(Weekday)) {
		}
		public WeekdayEnumTypeConverter(Type type): base(type) {
		}
		public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) {
			return sourceType.IsGenericType || base.CanConvertFrom(context, sourceType);
		}
		public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value) {
			if(value != null && value is IEnumerable<object>) {
				WeekdaysWrapper result = new WeekdaysWrapper();
				IEnumerable<object> items = (IEnumerable<object>)value;
				foreach(object item in items) {
					result.Add((Weekday)item);
				}
				return result;
			}
			return base.ConvertFrom(context, culture, value);
		}
		public static Array GetNonEmptyValues() {
			return new Weekday[] { Weekday.Sunday, Weekday.Monday, Weekday.Tuesday, Weekday.Wednesday, Weekday.Thursday, Weekday.Friday, Weekday.Saturday };
		}
	}
	public abstract class PropertyGridModelCollectionGeneric<T>: ObservableCollection<T> where T: PropertyGridModelBase {
		public override string ToString() {
			return "(Collection)";
		}
	}
	public class WorkTimeRulesPropertyGridModelCollection: PropertyGridModelCollectionGeneric<WorkTimeRulePropertyGridModel> {
		readonly WpfChartModel chartModel;
		readonly WpfChartAxisModel axisModel;
		public WorkTimeRulesPropertyGridModelCollection(WpfChartModel chartModel, WpfChartAxisModel axisModel) {
			this.chartModel = chartModel;
			this.axisModel = axisModel;
		}
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			switch(e.Action) {
				case NotifyCollectionChangedAction.Add:
					foreach(WorkTimeRulePropertyGridModel value in e.NewItems) {
						if(value.ModelElement == null) {
							ICommand command = new AddWorkTimeRuleCommand(chartModel, axisModel);
							command.Execute(null);
						}
					}
					break;
				case NotifyCollectionChangedAction.Remove:
					foreach(WorkTimeRulePropertyGridModel value in e.OldItems) {
						ICommand command = new RemoveWorkTimeRuleCommand(chartModel, axisModel);
						command.Execute(value.WorkTimeRule);
					}
					break;
			}
		}
		public void UpdateCollection(WorkTimeRuleCollection workTimeRules) {
			Clear();
			foreach(WorkTimeRule item in workTimeRules) {
				Add(new WorkTimeRulePropertyGridModel(axisModel, item));
			}
		}
	}
	public class WorkTimeRulePropertyGridModel: PropertyGridModelBase {
		readonly SetWorkTimeRulePropertyCommand setPropertyCommand;
		readonly WorkTimeRule workTimeRule;
		readonly TimeIntervalPropertyGridModelCollection workIntervals;
		protected override string Name {
			get { return "Work Time Rule"; }
		}
		protected override ICommand SetObjectPropertyCommand {
			get { return setPropertyCommand; }
		}
		protected internal WorkTimeRule WorkTimeRule {
			get { return workTimeRule; }
		}
		[Category("Common")]
		public DateTime? Date {
			get { return workTimeRule.Date; }
			set {
				SetProperty("Date", value);
			}
		}
		[Category("Common")]
		[TypeConverter(typeof(WeekdayEnumTypeConverter))]
		public WeekdaysWrapper Weekdays {
			get { return WeekdayEnumTypeConverter.ConvertToList(workTimeRule.Weekdays); }
			set { SetProperty("Weekdays", WeekdayEnumTypeConverter.ConvertFromList(value)); }
		}
		[Category("Presentation")]
		[TypeConverter(typeof(ExpandableObjectConverter))]
		public TimeIntervalPropertyGridModelCollection WorkIntervals {
			get { return workIntervals; }
		}
		public WorkTimeRulePropertyGridModel(): this(null, null) {
		}
		public WorkTimeRulePropertyGridModel(WpfChartAxisModel axisModel, WorkTimeRule workTimeRule)
			: base(axisModel) {
			this.workTimeRule = workTimeRule;
			setPropertyCommand = new SetWorkTimeRulePropertyCommand(ChartModel, workTimeRule);
			workIntervals = new TimeIntervalPropertyGridModelCollection(ChartModel, axisModel, this);
			UpdateWorkIntervals();
		}
		void UpdateWorkIntervals() {
			if(workTimeRule != null)
				workIntervals.UpdateCollection(workTimeRule.WorkIntervals);
		}
		protected override void UpdateInternal() {
			base.UpdateInternal();
			UpdateWorkIntervals();
		}
	}
	public class TimeIntervalPropertyGridModelCollection: PropertyGridModelCollectionGeneric<TimeIntervalPropertyGridModel> {
		readonly WpfChartAxisModel axisModel;
		readonly WpfChartModel chartModel;
		readonly WorkTimeRulePropertyGridModel workTimeModel;
		public TimeIntervalPropertyGridModelCollection(WpfChartModel chartModel, WpfChartAxisModel axisModel, WorkTimeRulePropertyGridModel workTimeModel) {
			this.chartModel = chartModel;
			this.axisModel = axisModel;
			this.workTimeModel = workTimeModel;
		}
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			switch(e.Action) {
				case NotifyCollectionChangedAction.Add:
					foreach(TimeIntervalPropertyGridModel value in e.NewItems) {
						if(value.ModelElement == null) {
							ICommand command = new AddTimeIntervalCommand(chartModel, axisModel, workTimeModel);
							command.Execute(null);
						}
					}
					break;
				case NotifyCollectionChangedAction.Remove:
					foreach(TimeIntervalPropertyGridModel value in e.OldItems) {
						ICommand command = new RemoveTimeIntervalCommand(chartModel, axisModel, workTimeModel);
						command.Execute(value.TimeInterval);
					}
					break;
			}
		}
		public void UpdateCollection(TimeIntervalCollection workIntervals) {
			Clear();
			foreach(TimeInterval item in workIntervals) {
				Add(new TimeIntervalPropertyGridModel(axisModel, workTimeModel != null ? workTimeModel.WorkTimeRule : null, item));
			}
		}
	}
	public class TimeIntervalPropertyGridModel: PropertyGridModelBase {
		readonly SetTimeIntervalPropertyCommand setPropertyCommand;
		readonly TimeInterval timeInterval;
		protected override string Name {
			get { return "Time Interval"; }
		}
		protected override ICommand SetObjectPropertyCommand {
			get { return setPropertyCommand; }
		}
		protected internal TimeInterval TimeInterval {
			get { return timeInterval; }
		}
		[Category("Common")]
		public int StartHour {
			get { return timeInterval.StartHour; }
			set {
				SetProperty("StartHour", value);
			}
		}
		[Category("Common")]
		public int StartMinute {
			get { return timeInterval.StartMinute; }
			set {
				SetProperty("StartMinute", value);
			}
		}
		[Category("Common")]
		public int StartSecond {
			get { return timeInterval.StartSecond; }
			set {
				SetProperty("StartSecond", value);
			}
		}
		[Category("Common")]
		public int EndHour {
			get { return timeInterval.EndHour; }
			set {
				SetProperty("EndHour", value);
			}
		}
		[Category("Common")]
		public int EndMinute {
			get { return timeInterval.EndMinute; }
			set {
				SetProperty("EndMinute", value);
			}
		}
		[Category("Common")]
		public int EndSecond {
			get { return timeInterval.EndSecond; }
			set {
				SetProperty("EndSecond", value);
			}
		}
		public TimeIntervalPropertyGridModel(): this(null, null, null) {
		}
		public TimeIntervalPropertyGridModel(ChartModelElement modelElement, WorkTimeRule workTimeRule, TimeInterval timeInterval)
			: base(modelElement) {
			this.timeInterval = timeInterval;
			setPropertyCommand = new SetTimeIntervalPropertyCommand(ChartModel, workTimeRule, timeInterval);
		}
	}
	public class AnnotationItemInitializer: IInstanceInitializer {
		IEnumerable<TypeInfo> IInstanceInitializer.Types {
			get { return new List<TypeInfo>() { new TypeInfo(typeof(WpfAnnotationPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewTitle)) }; }
		}
		object IInstanceInitializer.CreateInstance(TypeInfo type) {
			return Activator.CreateInstance(type.Type);
		}
	}
	public class AnnotationPropertyGridModelCollection: PropertyGridModelCollectionGeneric<WpfAnnotationPropertyGridModel> {
		WpfChartModel chartModel;
		public AnnotationPropertyGridModelCollection(WpfChartModel chartModel) {
			this.chartModel = chartModel;
		}
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			switch(e.Action) {
				case NotifyCollectionChangedAction.Add:
					foreach(WpfAnnotationPropertyGridModel value in e.NewItems) {
						if(value.AnnotationModel == null) {
							ICommand command = new AddAnnotationCommand(chartModel);
							command.Execute(null);
							break;
						}
					}
					break;
				case NotifyCollectionChangedAction.Remove:
					foreach(WpfAnnotationPropertyGridModel value in e.OldItems) {
						if(chartModel.AnnotationCollectionModel.ModelCollection.Contains(value.AnnotationModel)) {
							ICommand command = new RemoveAnnotationCommand(chartModel);
							command.Execute(value.Annotation);
							break;
						}
					}
					break;
				default:
					break;
			}
		}
	}
	public class WpfAnnotationPropertyGridModel: PropertyGridModelBase, ISupportVisibleModel {
		SetAnnotationPropertyCommand setPropertyCommand;
		WpfAnnotationShapePositionPropertyGridModel shapePosition;
		WpfAnnotationAnchorPointPropertyGridModel anchorPoint;
		WpfChartLineStylePropertyGridModel borderStyle;
		internal WpfChartAnnotationModel AnnotationModel {
			get { return ModelElement as WpfChartAnnotationModel; }
		}
		internal Annotation Annotation {
			get {
				if(AnnotationModel == null)
					return null;
				return AnnotationModel.Annotation;
			}
		}
		protected override ICommand SetObjectPropertyCommand {
			get { return setPropertyCommand; }
		}
		[OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_Content),
		Description("PropertyForOptions"),
		Category("Common")]
		public object Content {
			get { return Annotation.Content == null ? string.Empty : Annotation.Content.ToString(); }
			set { SetProperty("Content", value); }
		}
		[OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_Visible),
		Description("PropertyForOptions"),
		Category("Behavior")]
		public bool Visible {
			get { return Annotation.Visible; }
			set { SetProperty("Visible", value); }
		}
		[TypeConverter(typeof(ExpandableObjectConverter))]
		[Category("Layout"),
		DefaultValue(null)]
		public WpfAnnotationAnchorPointPropertyGridModel AnchorPoint {
			get {
				return anchorPoint;
			}
			set {
				if(value != null)
					SetProperty("AnchorPoint", value.CreateAnchorPoint());
				else
					SetProperty("AnchorPoint", null);
			}
		}
		[DefaultValue(null)]
		[Category("Layout")]
		[TypeConverter(typeof(ExpandableObjectConverter))]
		public WpfAnnotationShapePositionPropertyGridModel ShapePosition {
			get {
				return shapePosition;
			}
			set {
				if(value != null)
					SetProperty("ShapePosition", value.CreateShapePosition());
				else
					SetProperty("ShapePosition", null);
			}
		}
		[Category("Layout")]
		public bool LabelMode {
			get { return Annotation.LabelMode; }
			set { SetProperty("LabelMode", value); }
		}
		[Category("Layout"),
		OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_Angle),
		Description("PropertyForOptions")]
		public double Angle {
			get { return Annotation.Angle; }
			set { SetProperty("Angle", value); }
		}
		[Description("PropertyForOptions"),
		OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_RuntimeAnchoring),
		Category("Navigation")]
		public bool RuntimeAnchoring {
			get { return Annotation.RuntimeAnchoring; }
			set { SetProperty("RuntimeAnchoring", value); }
		}
		[OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_RuntimeMoving),
		Description("PropertyForOptions"),
		Category("Navigation")]
		public bool RuntimeMoving {
			get { return Annotation.RuntimeMoving; }
			set { SetProperty("RuntimeMoving", value); }
		}
		[Description("PropertyForOptions"),
		OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_RuntimeResizing),
		Category("Navigation")]
		public bool RuntimeResizing {
			get { return Annotation.RuntimeResizing; }
			set { SetProperty("RuntimeResizing", value); }
		}
		[Category("Navigation"),
		Description("PropertyForOptions"),
		OptionsHeader(ChartDesignerStringIDs.OptionsAnnotation_RuntimeRotation)]
		public bool RuntimeRotation {
			get { return Annotation.RuntimeRotation; }
			set { SetProperty("RuntimeRotation", value); }
		}
		[TypeConverter(typeof(ExpandableObjectConverter))]
		[Category("Appearance")]
		[DefaultValue(null)]
		public WpfChartLineStylePropertyGridModel BorderStyle {
			get {
				return borderStyle;
			}
			set {
				LineStyle lineStyle = (value != null) ? new LineStyle() : null;
				SetProperty("BorderStyle", lineStyle);
			}
		}
		[Category("Layout")]
		public Thickness Margin {
			get { return Annotation.Margin; }
			set { SetProperty("Margin", value); }
		}
		public WpfAnnotationPropertyGridModel()
			: this(null) {
		}
		public WpfAnnotationPropertyGridModel(WpfChartAnnotationModel annotationModel)
			: base(annotationModel) {
			UpdateInternal();
		}
		protected override void UpdateCommands() {
			base.UpdateCommands();
			setPropertyCommand = new SetAnnotationPropertyCommand(ChartModel);
		}
		protected override void UpdateInternal() {
			base.UpdateInternal();
			if(Annotation != null) {
				if(Annotation.ShapePosition != null) {
					if(shapePosition == null || Annotation.ShapePosition != shapePosition.ShapePosition)
						shapePosition = WpfAnnotationShapePositionPropertyGridModel.CreatePropertyGridModelForShapePosition(AnnotationModel);
				} else
					shapePosition = null;
				if(Annotation.AnchorPoint != null) {
					if(anchorPoint == null || Annotation.AnchorPoint != anchorPoint.AnchorPoint)
						anchorPoint = WpfAnnotationAnchorPointPropertyGridModel.CreatePropertyGridModelForAnchorPoint(AnnotationModel);
				} else
					anchorPoint = null;
				if(Annotation.BorderStyle != null) {
					if(borderStyle == null || Annotation.BorderStyle != borderStyle.LineStyle)
						borderStyle = new WpfChartLineStylePropertyGridModel(AnnotationModel, Annotation.BorderStyle, setPropertyCommand, "BorderStyle.");
				} else
					borderStyle = null;
			}
		}
		public override string ToString() {
			return AnnotationModel.DisplayName;
		}
	}
	public class WpfChartQualitativeScaleOptionsPropertyGridModel: NestedElementPropertyGridModelBase {
		public static WpfChartQualitativeScaleOptionsPropertyGridModel CreatePropertyGridModel(ChartModelElement modelElement, QualitativeScaleOptions scaleOptions, string propertyPath) {
			return new WpfChartQualitativeScaleOptionsPropertyGridModel(modelElement, scaleOptions, propertyPath);
		}
		readonly QualitativeScaleOptions scaleOptions;
		readonly SetAxisPropertyCommand setPropertyCommand;
		protected internal QualitativeScaleOptions QualitativeScaleOptions {
			get { return scaleOptions; }
		}
		protected override string Name {
			get { return "Qualitative Scale Options"; }
		}
		protected override ICommand SetObjectPropertyCommand {
			get { return setPropertyCommand; }
		}
		[Category("Behavior")]
		public bool AutoGrid {
			get { return QualitativeScaleOptions.AutoGrid; }
			set { SetProperty("AutoGrid", value); }
		}
		[Category("Behavior")]
		public double GridSpacing {
			get { return QualitativeScaleOptions.GridSpacing; }
			set { SetProperty("GridSpacing", value); }
		}
		[Category("Behavior")]
		public double GridOffset {
			get { return QualitativeScaleOptions.GridOffset; }
			set { SetProperty("GridOffset", value); }
		}
		[Category("Behavior")]
		public AggregateFunction AggregateFunction {
			get { return QualitativeScaleOptions.AggregateFunction; }
			set { SetProperty("AggregateFunction", value); }
		}
		public WpfChartQualitativeScaleOptionsPropertyGridModel()
			: this(null, null, string.Empty) {
		}
		public WpfChartQualitativeScaleOptionsPropertyGridModel(ChartModelElement modelElement, QualitativeScaleOptions scaleOptions, string propertyPath)
			: base(modelElement, propertyPath) {
			this.scaleOptions = scaleOptions;
			setPropertyCommand = new SetAxisPropertyCommand(ChartModel);
		}
		public QualitativeScaleOptions CreateScaleOptions() {
			return new QualitativeScaleOptions();
		}
	}
	public class ChartTitleItemInitializer: IInstanceInitializer {
		IEnumerable<TypeInfo> IInstanceInitializer.Types {
			get { return new List<TypeInfo>() { new TypeInfo(typeof(WpfChartTitlePropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.NewTitle)) }; }
		}
		object IInstanceInitializer.CreateInstance(TypeInfo type) {
			return Activator.CreateInstance(type.Type);
		}
	}
	public class ChartTitlePropertyGridModelCollection: TitlePropertyGridModelCollection {
		public ChartTitlePropertyGridModelCollection(WpfChartModel chartModel)
			: base(chartModel) {
		}
		protected override System.Windows.Input.ICommand CreateAddCommand(WpfChartTitlePropertyGridModel title) {
			return new AddChartTitleCommand(ChartModel, title.Dock, title.HorizontalAlignment, title.VerticalAlignment);
		}
		protected override System.Windows.Input.ICommand CreateRemoveCommand() {
			return new RemoveChartTitleCommand(ChartModel);
		}
		protected override bool IsTitleInCollection(WpfChartTitleModel titleModel) {
			return ChartModel.TitleCollectionModel.ModelCollection.Contains(titleModel);
		}
	}
	public abstract class TitlePropertyGridModelCollection: PropertyGridModelCollectionGeneric<WpfChartTitlePropertyGridModel> {
		WpfChartModel chartModel;
		protected WpfChartModel ChartModel {
			get { return chartModel; }
		}
		public TitlePropertyGridModelCollection(WpfChartModel chartModel) {
			this.chartModel = chartModel;
		}
		protected abstract ICommand CreateAddCommand(WpfChartTitlePropertyGridModel title);
		protected abstract ICommand CreateRemoveCommand();
		protected abstract bool IsTitleInCollection(WpfChartTitleModel titleModel);
		protected override void OnCollectionChanged(NotifyCollectionChangedEventArgs e) {
			base.OnCollectionChanged(e);
			switch(e.Action) {
				case NotifyCollectionChangedAction.Add:
					foreach(WpfChartTitlePropertyGridModel value in e.NewItems) {
						if(value.TitleModel == null) {
							ICommand command = CreateAddCommand(value);
							command.Execute(null);
							break;
						}
					}
					break;
				case NotifyCollectionChangedAction.Remove:
					foreach(WpfChartTitlePropertyGridModel value in e.OldItems) {
						if(IsTitleInCollection(value.TitleModel)) {
							ICommand command = CreateRemoveCommand();
							command.Execute(value.Title);
							break;
						}
					}
					break;
				default:
					break;
			}
		}
	}
}
