/*
 * Trigger-condition base for row offset controls, parallel to RowOffsetBaseStyle: it has the same
 * three RowOffsetBase properties with typed getters and setters but no _Source forms.
 */
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Extends ControlTriggerExtension; RowMarginControlBaseTriggerExtension and its subclasses
	/// inherit these conditions.
	/// </summary>
	public class RowOffsetBaseTriggerExtension : ControlTriggerExtension {
		#region NextRowLevel
		[DXTypedStyleDescription(typeof(RowOffsetBase), "NextRowLevel")]
		public int NextRowLevel {
			get { return GetValue<int>(RowOffsetBase.NextRowLevelProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.NextRowLevelProperty, value); }
		}
		#endregion
		#region Offset
		/// <summary>
		/// Double-typed, unlike the two int level conditions around it.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowOffsetBase), "Offset")]
		public double Offset {
			get { return GetValue<double>(RowOffsetBase.OffsetProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.OffsetProperty, value); }
		}
		#endregion
		#region RowLevel
		[DXTypedStyleDescription(typeof(RowOffsetBase), "RowLevel")]
		public int RowLevel {
			get { return GetValue<int>(RowOffsetBase.RowLevelProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.RowLevelProperty, value); }
		}
		#endregion
	}
}
