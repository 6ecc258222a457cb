/*
 * Adds a scale break to the X or Y axis of a 2D XY chart from the designer, with undo, redo and
 * replay onto another chart. The shared base class computes break edges that span the middle 30%
 * of an axis's actual range. It can build either a live ScaleBreak or a design-time model item
 * from stored edges. Each concrete command's RuntimeExecute adds the break to an axis and records
 * a history item. That item's new value is the break, and its command info holds the edges and the
 * break's collection index. Undo, redo and the apply methods later work from that history item.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.Charts.Designer;
using DevExpress.Charts.Native;
using DevExpress.Utils;
using DevExpress.Xpf.Charts;
using DevExpress.Mvvm.UI.Native.ViewGenerator.Model;
using DevExpress.Charts.HistoryRestoring;
using System.Windows;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Charts.Native;

namespace DevExpress.Charts.Designer.Native {
	/// <summary>
	/// Holds the helpers shared by the X and Y scale-break commands: edge calculation, break
	/// construction and secondary-axis index lookup.
	/// </summary>
	public abstract class AddScaleBreakCommandBase : ChartCommandBase {
		/// <summary>
		/// This is null when the selected model is not an axis model.
		/// </summary>
		protected WpfChartAxisModel SelectedAxisModel { get { return ChartModel.SelectedModel as WpfChartAxisModel; } }
		public AddScaleBreakCommandBase(WpfChartModel chartModel)
			: base(chartModel) {
		}
		/// <summary>
		/// Works in the axis's internal numeric space and then converts to native values. For
		/// example, range 0..100 gives a width of 100, a middle of 50, and edges at 35 and 65.
		/// </summary>
		void CalculateScaleBreakEdges(Axis2D axis, out object edge1, out object edge2) {
			double actualMinValue = axis.ActualWholeRange.ActualMinValueInternal;
			double actualMaxValue = axis.ActualWholeRange.ActualMaxValueInternal;
			double axisWidth = actualMaxValue - actualMinValue;
			double axisMiddle = actualMinValue + axisWidth / 2;
			double captionedAxisStart = axisMiddle - 0.15 * axisWidth;
			double captionedAxisEnd = axisMiddle + 0.15 * axisWidth;
			// The scale map turns internal doubles back into the axis's own value type, so the
			// edges suit that axis's scale.
			IScaleMap map = ChartDesignerPropertiesProvider.GetAxisScaleTypeMap(axis);
			edge1 = map.InternalToNative(captionedAxisStart);
			edge2 = map.InternalToNative(captionedAxisEnd);
		}
		/// <summary>
		/// SelectedAxisModel is null when the selection is not an axis, so this throws in that case
		/// unless an override handles it.
		/// </summary>
		protected virtual AxisBase GetAxis(object parameter) {
			return SelectedAxisModel.Axis;
		}
		/// <summary>
		/// Produces a new break whose edges come from the axis's current actual range; it is not
		/// added to any axis here.
		/// </summary>
		protected ScaleBreak CreateScaleBreak(Axis2D axis) {
			ScaleBreak result = new ScaleBreak();
			object edge1;
			object edge2;
			CalculateScaleBreakEdges(axis, out edge1, out edge2);
			result.Edge1 = edge1;
			result.Edge2 = edge2;
			return result;
		}
		/// <summary>
		/// Creates the design-time counterpart of a scale break from the edges saved at execute
		/// time, so design-time results match the runtime ones.
		/// </summary>
		protected IModelItem CreateScaleBreakModelItem(IModelItem axis, IModelItem chartModelItem, ScaleBreakEdges edges) {
			IModelItem scaleBreakModelItem = chartModelItem.Context.CreateItem(typeof(ScaleBreak));
			scaleBreakModelItem.Properties[ScaleBreak.Edge1Property.Name].SetValue(edges.Edge1);
			scaleBreakModelItem.Properties[ScaleBreak.Edge2Property.Name].SetValue(edges.Edge2);
			return scaleBreakModelItem;
		}
		/// <summary>
		/// Returns -1 when the axis is neither a secondary X nor a secondary Y axis, or when the
		/// diagram's collection does not contain it.
		/// </summary>
		protected int GetAxisIndex(object axis) {
			int result = -1;
			if(axis is SecondaryAxisX2D)
				result = ((XYDiagram2D)PreviewChart.Diagram).SecondaryAxesX.IndexOf((SecondaryAxisX2D)axis);
			else if(axis is SecondaryAxisY2D)
				result = ((XYDiagram2D)PreviewChart.Diagram).SecondaryAxesY.IndexOf((SecondaryAxisY2D)axis);
			return result;
		}
	}
	/// <summary>
	/// Adds a scale break to the primary X axis, or to the X axis passed as the parameter.
	/// </summary>
	public class AddScaleBreakXCommand : AddScaleBreakCommandBase {
		/// <summary>
		/// Key under which the new break's position in ScaleBreaks is stored in the history item.
		/// </summary>
		const string scaleBreakIndexKey = "ScaleBreak";
		string caption = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddScaleBreakX);
		string description = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddScaleBreakXDescription);
		string imageName = "GalleryItemImages/AddStrip\\AddStripX";
		public AddScaleBreakXCommand(WpfChartModel chartModel) : base(chartModel) {
		}
		public override string Caption {
			get { return caption; }
		}
		public override string ImageName {
			get { return imageName; }
		}
		public override string Description {
			get { return description; }
		}
		/// <summary>
		/// Only XY 2D diagrams pass, which is what makes the XYDiagram2D casts below valid.
		/// </summary>
		protected override bool CanExecute(object parameter) {
			return ChartModel.Chart.Diagram is XYDiagram2D;
		}
		/// <summary>
		/// When both an axis and a break are created, the composite history item holds the axis
		/// item first and the break item second.
		/// </summary>
		public override CommandResult RuntimeExecute(object parameter) {
			var result = new CompositeHistoryItem();
			var diagram = (XYDiagram2D)ChartModel.Chart.Diagram;
			AxisX2D axis;
			// With no parameter the primary axis is used, and it is created first if missing;
			// otherwise the parameter must be an AxisX2D or the cast throws.
			if(parameter == null) {
				if(diagram.AxisX == null) {
					var addAxisCommand = new AddAxisXCommand(ChartModel);
					CommandResult commandResult = addAxisCommand.RuntimeExecute(null);
					result.HistoryItems.Add(commandResult.HistoryItem);
				}
				axis = diagram.AxisX;
			}
			else axis = (AxisX2D)parameter;
			ScaleBreak newScaleBreak = CreateScaleBreak(axis);
			axis.ScaleBreaks.Add(newScaleBreak);
			// The index is taken right after Add, so it is the last position; for example, two
			// existing breaks give 2.
			int index = axis.ScaleBreaks.Count - 1;
			// The edges are copied out so that DesigntimeApply can rebuild the same break without
			// recalculating.
			var additionalInfo = new ScaleBreakEdges() { Edge1 = newScaleBreak.Edge1, Edge2 = newScaleBreak.Edge2 };
			var executeCommandInfo = new ExecuteCommandInfo(parameter, additionalInfo, new ElementIndexItem(scaleBreakIndexKey, index));
			// The old value is null and the new value is the break itself; undo and redo read it
			// back from NewValue.
			var historyItem = new HistoryItem(executeCommandInfo, this, axis, null, newScaleBreak);
			result.HistoryItems.Add(historyItem);
			var res = new CommandResult(result, newScaleBreak);
			return res;
		}
		/// <summary>
		/// Removes the break from the primary X axis and from every secondary X axis, so a break
		/// added to a secondary axis through the parameter is also removed.
		/// </summary>
		protected override object RuntimeUndo(HistoryItem historyItem) {
			var diagram = (XYDiagram2D)PreviewChart.Diagram;
			diagram.AxisX.ScaleBreaks.Remove((ScaleBreak)historyItem.NewValue);
			foreach(SecondaryAxisX2D secondaryAxis in diagram.SecondaryAxesX)
				secondaryAxis.ScaleBreaks.Remove((ScaleBreak)historyItem.NewValue);
			return ChartModel.Chart;
		}
		/// <summary>
		/// Appends the break to the primary X axis at the end, without using the stored index.
		/// </summary>
		protected override object RuntimeRedo(HistoryItem historyItem) {
			var diagram = (XYDiagram2D)PreviewChart.Diagram;
			var scaleBreak = (ScaleBreak)historyItem.NewValue;
			diagram.AxisX.ScaleBreaks.Add(scaleBreak);
			return scaleBreak;
		}
		/// <summary>
		/// Recomputes the edges from the target chart's own primary X axis range rather than using
		/// the stored edges.
		/// </summary>
		public override void RuntimeApply(ChartControl chartControl, HistoryItem historyItem) {
			var diagram = (XYDiagram2D)chartControl.Diagram;
			AxisX2D axis = diagram.AxisX;
			ScaleBreak scaleBreak = CreateScaleBreak(axis);
			diagram.AxisX.ScaleBreaks.Add(scaleBreak);
		}
		/// <summary>
		/// Adds the break to the primary X axis model item, using the edges stored in the history
		/// item.
		/// </summary>
		[System.Security.SecuritySafeCritical]
		public override void DesigntimeApply(IModelItem chartModelItem, HistoryItem historyItem, IDesignTimeProvider designTimeProvider) {
			IModelItem diagram = chartModelItem.Properties[ChartControl.DiagramProperty.Name].Value;
			IModelItem axis = diagram.Properties[XYDiagram2D.AxisXProperty.Name].Value;
			IModelItem scaleBreak = CreateScaleBreakModelItem(axis, chartModelItem, (ScaleBreakEdges)historyItem.ExecuteCommandInfo.AdditionalInfo);
			axis.Properties[Axis2D.ScaleBreaksProperty.Name].Collection.Add(scaleBreak);
		}
	}
	/// <summary>
	/// Mirrors the X command for Y axes: it adds to the primary or given AxisY2D and creates the
	/// primary axis through AddAxisYCommand when it is missing.
	/// </summary>
	public class AddScaleBreakYCommand : AddScaleBreakCommandBase {
		const string scaleBreakIndexKey = "ScaleBreak";
		string caption = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddScaleBreakY);
		string description = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddScaleBreakYDescription);
		string imageName = "GalleryItemImages/AddStrip\\AddStripY";
		public AddScaleBreakYCommand(WpfChartModel chartModel) : base(chartModel) {
		}
		public override string Caption {
			get { return caption; }
		}
		public override string ImageName {
			get { return imageName; }
		}
		public override string Description {
			get { return description; }
		}
		protected override bool CanExecute(object parameter) {
			return ChartModel.Chart.Diagram is XYDiagram2D;
		}
		public override CommandResult RuntimeExecute(object parameter) {
			var result = new CompositeHistoryItem();
			var diagram = (XYDiagram2D)ChartModel.Chart.Diagram;
			AxisY2D axis;
			if(parameter == null) {
				if(diagram.AxisY == null) {
					var addAxisCommand = new AddAxisYCommand(ChartModel);
					CommandResult commandResult = addAxisCommand.RuntimeExecute(null);
					result.HistoryItems.Add(commandResult.HistoryItem);
				}
				axis = diagram.AxisY;
			} else axis = (AxisY2D)parameter;
			ScaleBreak newScaleBreak = CreateScaleBreak(axis);
			axis.ScaleBreaks.Add(newScaleBreak);
			int index = axis.ScaleBreaks.Count - 1;
			var additionalInfo = new ScaleBreakEdges() { Edge1 = newScaleBreak.Edge1, Edge2 = newScaleBreak.Edge2 };
			var executeCommandInfo = new ExecuteCommandInfo(parameter, additionalInfo, new ElementIndexItem(scaleBreakIndexKey, index));
			var historyItem = new HistoryItem(executeCommandInfo, this, axis, null, newScaleBreak);
			result.HistoryItems.Add(historyItem);
			var res = new CommandResult(result, newScaleBreak);
			return res;
		}
		/// <summary>
		/// Removes the break from the primary Y axis and from every secondary Y axis.
		/// </summary>
		protected override object RuntimeUndo(HistoryItem historyItem) {
			var diagram = (XYDiagram2D)PreviewChart.Diagram;
			diagram.AxisY.ScaleBreaks.Remove((ScaleBreak)historyItem.NewValue);
			foreach(SecondaryAxisY2D secondaryAxis in diagram.SecondaryAxesY)
				secondaryAxis.ScaleBreaks.Remove((ScaleBreak)historyItem.NewValue);
			return ChartModel.Chart;
		}
		protected override object RuntimeRedo(HistoryItem historyItem) {
			var diagram = (XYDiagram2D)PreviewChart.Diagram;
			var scaleBreak = (ScaleBreak)historyItem.NewValue;
			// Puts the break back at its recorded index, so it returns to its original position
			// even if other breaks follow it.
			diagram.AxisY.ScaleBreaks.Insert(historyItem.ExecuteCommandInfo.IndexByNameDictionary[scaleBreakIndexKey], scaleBreak);
			return scaleBreak;
		}
		/// <summary>
		/// Computes the edges from the target chart's own primary Y axis range.
		/// </summary>
		public override void RuntimeApply(ChartControl chartControl, HistoryItem historyItem) {
			var diagram = (XYDiagram2D)chartControl.Diagram;
			AxisY2D axis = diagram.AxisY;
			ScaleBreak scaleBreak = CreateScaleBreak(axis);
			diagram.AxisY.ScaleBreaks.Add(scaleBreak);
		}
		/// <summary>
		/// Adds the break to the primary Y axis model item, using the edges stored in the history
		/// item.
		/// </summary>
		[System.Security.SecuritySafeCritical]
		public override void DesigntimeApply(IModelItem chartModelItem, HistoryItem historyItem, IDesignTimeProvider designTimeProvider) {
			IModelItem diagram = chartModelItem.Properties[ChartControl.DiagramProperty.Name].Value;
			IModelItem axis = diagram.Properties[XYDiagram2D.AxisYProperty.Name].Value;
			IModelItem scaleBreak = CreateScaleBreakModelItem(axis, chartModelItem, (ScaleBreakEdges)historyItem.ExecuteCommandInfo.AdditionalInfo);
			axis.Properties[Axis2D.ScaleBreaksProperty.Name].Collection.Add(scaleBreak);
		}
	}
}
