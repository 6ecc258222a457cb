/*
 * Exposes the Diagram dependency property of ChartElementItemsControl as a typed member, both in a
 * style class and in a trigger extension. Each reads through GetValue with the property key and
 * owning type, and writes through SetValue with the key. Only the style class offers
 * Diagram_Source, which takes a MarkupExtension for the same key.
 */
using System;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ChartElementItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(ChartElementItemsControl);
		}
		[DXTypedStyleDescription(typeof(ChartElementItemsControl), "Diagram")]
		[Category("Common")]
		public Control Diagram {
			// Diagram is typed as Control, so a literal set from XAML must be a Control instance.
			// The style's GetTargetType names ChartElementItemsControl, which owns this key.
			get { return GetValue<Control>(ChartElementItemsControl.DiagramProperty, typeof(ChartElementItemsControl)); }
			set { SetValue(ChartElementItemsControl.DiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartElementItemsControl), "Diagram")]
		[Category("Common")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(ChartElementItemsControl.DiagramProperty); }
			set { SetSource(ChartElementItemsControl.DiagramProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ChartElementItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ChartElementItemsControl), "Diagram")]
		[Category("Common")]
		public Control Diagram {
			get { return GetValue<Control>(ChartElementItemsControl.DiagramProperty, typeof(ChartElementItemsControl)); }
			set { SetValue(ChartElementItemsControl.DiagramProperty, value); }
		}
	}
}
