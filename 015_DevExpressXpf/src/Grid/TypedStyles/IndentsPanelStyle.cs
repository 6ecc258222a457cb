/*
 * Typed style for IndentsPanel that adds RowIndent to the panel style members. It is exposed as a
 * double through GetValue/SetValue and as a markup extension through GetSource_/SetSource.
 */
using System;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class IndentsPanelStyle : global::System.Windows.Controls.TypedStyles.PanelStyle {
		protected override Type GetTargetType() {
			return typeof(IndentsPanel);
		}
		[DXTypedStyleDescription(typeof(IndentsPanel), "RowIndent")]
		public System.Double RowIndent {
			get { return GetValue<System.Double>(IndentsPanel.RowIndentProperty, typeof(IndentsPanel)); }
			set { SetValue(IndentsPanel.RowIndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(IndentsPanel), "RowIndent")]
		public MarkupExtension RowIndent_Source {
			get { return GetSource_(IndentsPanel.RowIndentProperty); }
			set { SetSource(IndentsPanel.RowIndentProperty, value); }
		}
	}
}
