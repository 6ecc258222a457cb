/*
 * Trigger counterpart of RowMarginControlStyle: it inherits the base-level conditions and adds
 * IsReady through RowMarginControl.IsReadyProperty.
 */
using System.Windows.Controls;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.Grid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class RowMarginControlTriggerExtension : RowMarginControlBaseTriggerExtension {
		#region IsReady
		/// <summary>
		/// There is no _Source member, which matches the other trigger extensions.
		/// </summary>
		[DXTypedStyleDescription(typeof(RowMarginControl), "IsReady")]
		public bool IsReady {
			get { return GetValue<bool>(RowMarginControl.IsReadyProperty, typeof(RowMarginControl)); }
			set { SetValue(RowMarginControl.IsReadyProperty, value); }
		}
		#endregion
	}
}
