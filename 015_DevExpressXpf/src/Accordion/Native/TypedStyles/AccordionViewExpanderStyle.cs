/*
 * Gives XAML a strongly typed way to describe styles and triggers for AccordionViewExpander. The
 * style class names that control as its target and adds three of its dependency properties to what
 * it inherits from the expander style. Each property reads through GetValue with the property key
 * and owner type, and writes through SetValue. Each one also has a _Source twin that passes a
 * MarkupExtension to SetSource for the same key. The trigger extension repeats the three
 * properties as plain typed values only, with no _Source form.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	public class AccordionViewExpanderStyle : DevExpress.Xpf.Core.TypedStyles.DXExpanderStyle {
		/// <summary>
		/// Makes AccordionViewExpander the type this style reports as its target, replacing the one
		/// from the base expander style.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(AccordionViewExpander);
		}
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ContentMinWidth")]
		public double ContentMinWidth { get { return GetValue<double>(AccordionViewExpander.ContentMinWidthProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.ContentMinWidthProperty, value); } }
		/// <summary>
		/// Uses the same dependency property as ContentMinWidth, but the value is set through
		/// SetSource as a markup extension instead of as a double.
		/// </summary>
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ContentMinWidth")]
		public System.Windows.Markup.MarkupExtension ContentMinWidth_Source { get { return GetSource_(AccordionViewExpander.ContentMinWidthProperty); } set { SetSource(AccordionViewExpander.ContentMinWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "IsContentCollapsed")]
		public bool IsContentCollapsed { get { return GetValue<bool>(AccordionViewExpander.IsContentCollapsedProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.IsContentCollapsedProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "IsContentCollapsed")]
		public System.Windows.Markup.MarkupExtension IsContentCollapsed_Source { get { return GetSource_(AccordionViewExpander.IsContentCollapsedProperty); } set { SetSource(AccordionViewExpander.IsContentCollapsedProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ItemMinWidth")]
		public double ItemMinWidth { get { return GetValue<double>(AccordionViewExpander.ItemMinWidthProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.ItemMinWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ItemMinWidth")]
		public System.Windows.Markup.MarkupExtension ItemMinWidth_Source { get { return GetSource_(AccordionViewExpander.ItemMinWidthProperty); } set { SetSource(AccordionViewExpander.ItemMinWidthProperty, value); } }
	}
	public class AccordionViewExpanderTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXExpanderTriggerExtension {
		/// <summary>
		/// Typed condition value for the trigger. Unlike the style, this class has no _Source form,
		/// so only a double can be given here.
		/// </summary>
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ContentMinWidth")]
		public double ContentMinWidth { get { return GetValue<double>(AccordionViewExpander.ContentMinWidthProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.ContentMinWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "IsContentCollapsed")]
		public bool IsContentCollapsed { get { return GetValue<bool>(AccordionViewExpander.IsContentCollapsedProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.IsContentCollapsedProperty, value); } }
		[DXTypedStyleDescription(typeof(AccordionViewExpander), "ItemMinWidth")]
		public double ItemMinWidth { get { return GetValue<double>(AccordionViewExpander.ItemMinWidthProperty, typeof(AccordionViewExpander)); } set { SetValue(AccordionViewExpander.ItemMinWidthProperty, value); } }
	}
}
