/*
 * Trigger-condition counterpart of RowMarginControlBaseStyle. It covers the same four
 * RowMarginControlBase properties, and each one is read and written through GetValue and SetValue
 * with its dependency property. Unlike the style class, it has no _Source members, so none of
 * these conditions has a markup-extension form.
 */
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Derives from RowOffsetBaseTriggerExtension, so NextRowLevel, Offset and RowLevel conditions
	/// are available alongside these.
	/// </summary>
	public class RowMarginControlBaseTriggerExtension : RowOffsetBaseTriggerExtension {
		#region FadeSelection
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "FadeSelection")]
		public bool FadeSelection {
			get { return GetValue<bool>(RowMarginControlBase.FadeSelectionProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.FadeSelectionProperty, value); }
		}
		#endregion
		#region IsAlternateRow
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "IsAlternateRow")]
		public bool IsAlternateRow {
			get { return GetValue<bool>(RowMarginControlBase.IsAlternateRowProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.IsAlternateRowProperty, value); }
		}
		#endregion
		#region ShowVerticalLines
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "ShowVerticalLines")]
		public bool ShowVerticalLines {
			get { return GetValue<bool>(RowMarginControlBase.ShowVerticalLinesProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.ShowVerticalLinesProperty, value); }
		}
		#endregion
		#region TreeLineStyle
		/// <summary>
		/// Typed to TreeListLineStyle to match the style-side property; the other three conditions
		/// here are bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "TreeLineStyle")]
		public TreeListLineStyle TreeLineStyle {
			get { return GetValue<TreeListLineStyle>(RowMarginControlBase.TreeLineStyleProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.TreeLineStyleProperty, value); }
		}
		#endregion
	}
}
