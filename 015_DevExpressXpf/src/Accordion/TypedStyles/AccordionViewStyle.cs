/*
 * Typed style that keeps the TreeView style members and only reports AccordionView as its target
 * type.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles {
	public class AccordionViewStyle : TreeViewStyle {
		protected override System.Type GetTargetType() {
			return typeof(AccordionView);
		}
	}
}
