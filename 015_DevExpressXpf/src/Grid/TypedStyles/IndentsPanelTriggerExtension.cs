/*
 * Typed trigger for IndentsPanel that adds a RowIndent condition, read and written as a double
 * under IndentsPanel.RowIndentProperty.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class IndentsPanelTriggerExtension : global::System.Windows.Controls.TypedStyles.PanelTriggerExtension {
		[DXTypedStyleDescription(typeof(IndentsPanel), "RowIndent")]
		public System.Double RowIndent {
			get { return GetValue<System.Double>(IndentsPanel.RowIndentProperty, typeof(IndentsPanel)); }
			set { SetValue(IndentsPanel.RowIndentProperty, value); }
		}
	}
}
