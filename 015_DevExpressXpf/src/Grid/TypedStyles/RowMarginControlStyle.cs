/*
 * Typed style for RowMarginControl that inherits the RowMarginControlBase and RowOffsetBase
 * setters and adds IsReady as a value and _Source pair.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class RowMarginControlStyle : RowMarginControlBaseStyle {
		/// <summary>
		/// Narrows the target from RowMarginControlBase.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(RowMarginControl);
		}
		#region IsReady
		/// <summary>
		/// IsReady belongs to RowMarginControl, not the base class, so GetValue receives
		/// typeof(RowMarginControl) as the owner.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowMarginControl), "IsReady")]
		public bool IsReady {
			get { return GetValue<bool>(RowMarginControl.IsReadyProperty, typeof(RowMarginControl)); }
			set { SetValue(RowMarginControl.IsReadyProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RowMarginControl), "IsReady")]
		public MarkupExtension IsReady_Source {
			get { return GetSource_(RowMarginControl.IsReadyProperty); }
			set { SetSource(RowMarginControl.IsReadyProperty, value); }
		}
		#endregion
	}
}
