/*
 * Root of the typed-style chain for row offset controls; it maps three RowOffsetBase dependency
 * properties onto CLR properties that a style can set. NextRowLevel and RowLevel are int and
 * Offset is double. Each one has a typed accessor and a MarkupExtension _Source accessor that
 * share one dependency property. Getters also pass typeof(RowOffsetBase) as the owner.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Extends ControlStyle; RowMarginControlBaseStyle and every style below it inherit these three
	/// members.
	/// </summary>
	public class RowOffsetBaseStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(RowOffsetBase);
		}
		#region NextRowLevel
		[DXTypedStyleDescription(typeof(RowOffsetBase), "NextRowLevel")]
		public int NextRowLevel {
			get { return GetValue<int>(RowOffsetBase.NextRowLevelProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.NextRowLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowOffsetBase), "NextRowLevel")]
		public MarkupExtension NextRowLevel_Source {
			get { return GetSource_(RowOffsetBase.NextRowLevelProperty); }
			set { SetSource(RowOffsetBase.NextRowLevelProperty, value); }
		}
		#endregion
		#region Offset
		/// <summary>
		/// Offset is the only double-valued member in this chain, and its _Source form accepts a
		/// markup extension in place of a number.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowOffsetBase), "Offset")]
		public double Offset {
			get { return GetValue<double>(RowOffsetBase.OffsetProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.OffsetProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowOffsetBase), "Offset")]
		public MarkupExtension Offset_Source {
			get { return GetSource_(RowOffsetBase.OffsetProperty); }
			set { SetSource(RowOffsetBase.OffsetProperty, value); }
		}
		#endregion
		#region RowLevel
		/// <summary>
		/// RowLevel and NextRowLevel are separate dependency properties, so each is set on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowOffsetBase), "RowLevel")]
		public int RowLevel {
			get { return GetValue<int>(RowOffsetBase.RowLevelProperty, typeof(RowOffsetBase)); }
			set { SetValue(RowOffsetBase.RowLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowOffsetBase), "RowLevel")]
		public MarkupExtension RowLevel_Source {
			get { return GetSource_(RowOffsetBase.RowLevelProperty); }
			set { SetSource(RowOffsetBase.RowLevelProperty, value); }
		}
		#endregion
	}
}
