/*
 * Renders a grid cell as a bar instead of text. The settings class hands its column view model to
 * each editor it creates. The editor asks that model to normalize the value, find the zero
 * position and compute the bar rectangle, and it blanks the display text so only the drawn bar
 * shows.
 */
using System;
using System.Drawing;
using System.Windows;
using System.Windows.Media;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors.Helpers;

namespace DevExpress.DashboardWpf.Internal {
	public class BarEdit : TextEdit {
		readonly IGridColumnViewModel columnModel;
		public BarEdit(IGridColumnViewModel columnModel) {
			this.columnModel = columnModel;
		}
		protected override void OnRender(DrawingContext drawingContext) {
			base.OnRender(drawingContext);
			string dataId = columnModel.DataId;
			decimal normValue = columnModel.NormalizeValue(dataId, EditValue);
			decimal zeroPosition = columnModel.GetZeroPosition(dataId);
			// The layout size is truncated to whole pixels for the System.Drawing rectangle, so
			// 120.6 x 18.4 becomes 120 x 18, and the result is copied back into a WPF Rect.
			Rectangle bounds = columnModel.CalculateBounds(new Rectangle(0, 0, (int)ActualWidth, (int)ActualHeight), normValue, zeroPosition, true);
			drawingContext.DrawRectangle(System.Windows.Media.Brushes.Blue, null, new Rect(bounds.X, bounds.Y, bounds.Width, bounds.Height));
		}
		protected override string GetCustomDisplayText(object editValue, string displayText) {
			return String.Empty;
		}
	}
	public class BarEditSettings : BaseEditSettings {
		readonly IGridColumnViewModel columnModel;
		public BarEditSettings(IGridColumnViewModel columnModel) { 
			this.columnModel = columnModel; 
		}
		/// <summary>
		/// All arguments are ignored, and every editor created shares the column model passed to
		/// the settings.
		/// </summary>
		public override IBaseEdit CreateEditor(bool assignEditorSettings, IDefaultEditorViewInfo defaultViewInfo, EditorOptimizationMode optimizationMode) {
			return new BarEdit(columnModel);
		}
	}
}
