/*
 * Typed style for RowMarginControlBase that adds four settable properties on top of the
 * RowOffsetBase ones. Each property comes as a pair: a typed value accessor and a _Source accessor
 * that takes a MarkupExtension. Both accessors in a pair use the same dependency property, so they
 * address one setter. Getters pass the owning type along with the property, while setters pass
 * only the property and the value.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Sits between RowOffsetBaseStyle and RowMarginControlStyle, so styles for derived controls
	/// inherit these four members plus NextRowLevel, Offset and RowLevel.
	/// </summary>
	public class RowMarginControlBaseStyle : RowOffsetBaseStyle {
		/// <summary>
		/// Each subclass overrides this again to narrow the target; at this level it is
		/// RowMarginControlBase itself.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(RowMarginControlBase);
		}
		#region FadeSelection
		/// <summary>
		/// The attribute repeats the property name as a string instead of deriving it, so renaming
		/// FadeSelectionProperty means editing both places.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "FadeSelection")]
		public bool FadeSelection {
			get { return GetValue<bool>(RowMarginControlBase.FadeSelectionProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.FadeSelectionProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "FadeSelection")]
		public MarkupExtension FadeSelection_Source {
			get { return GetSource_(RowMarginControlBase.FadeSelectionProperty); }
			set { SetSource(RowMarginControlBase.FadeSelectionProperty, value); }
		}
		#endregion
		#region IsAlternateRow
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "IsAlternateRow")]
		public bool IsAlternateRow {
			get { return GetValue<bool>(RowMarginControlBase.IsAlternateRowProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.IsAlternateRowProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "IsAlternateRow")]
		public MarkupExtension IsAlternateRow_Source {
			get { return GetSource_(RowMarginControlBase.IsAlternateRowProperty); }
			set { SetSource(RowMarginControlBase.IsAlternateRowProperty, value); }
		}
		#endregion
		#region ShowVerticalLines
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "ShowVerticalLines")]
		public bool ShowVerticalLines {
			get { return GetValue<bool>(RowMarginControlBase.ShowVerticalLinesProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.ShowVerticalLinesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "ShowVerticalLines")]
		public MarkupExtension ShowVerticalLines_Source {
			get { return GetSource_(RowMarginControlBase.ShowVerticalLinesProperty); }
			set { SetSource(RowMarginControlBase.ShowVerticalLinesProperty, value); }
		}
		#endregion
		#region TreeLineStyle
		/// <summary>
		/// This is the only member here that is not a bool, and the generic argument to GetValue is
		/// TreeListLineStyle to match it.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "TreeLineStyle")]
		public TreeListLineStyle TreeLineStyle {
			get { return GetValue<TreeListLineStyle>(RowMarginControlBase.TreeLineStyleProperty, typeof(RowMarginControlBase)); }
			set { SetValue(RowMarginControlBase.TreeLineStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowMarginControlBase), "TreeLineStyle")]
		public MarkupExtension TreeLineStyle_Source {
			get { return GetSource_(RowMarginControlBase.TreeLineStyleProperty); }
			set { SetSource(RowMarginControlBase.TreeLineStyleProperty, value); }
		}
		#endregion
	}
}
