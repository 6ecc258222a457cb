/*
 * Typed style for AccordionSplitter built on the Thumb style, so it also carries the Thumb drag
 * events. It retargets to AccordionSplitter and adds the ShowBorder property.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.Primitives.TypedStyles;
namespace DevExpress.Xpf.Accordion.TypedStyles {
	public class AccordionSplitterStyle : ThumbStyle {
		protected override System.Type GetTargetType() {
			return typeof(AccordionSplitter);
		}
		[DXTypedStyleDescription(typeof(AccordionSplitter), "ShowBorder")]
		public bool ShowBorder { get { return GetValue<bool>(AccordionSplitter.ShowBorderProperty, typeof(AccordionSplitter)); } set { SetValue(AccordionSplitter.ShowBorderProperty, value); } }
		/// <summary>
		/// Markup-extension form of ShowBorder, stored through SetSource under the same dependency
		/// property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(AccordionSplitter), "ShowBorder")]
		public System.Windows.Markup.MarkupExtension ShowBorder_Source { get { return GetSource_(AccordionSplitter.ShowBorderProperty); } set { SetSource(AccordionSplitter.ShowBorderProperty, value); } }
	}
}
