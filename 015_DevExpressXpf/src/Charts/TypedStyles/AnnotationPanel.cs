/*
 * Strongly typed style and trigger wrappers for AnnotationPanel, covering its AnnotationItem and
 * ElementType dependency properties. Each getter calls the base GetValue with the AnnotationPanel
 * dependency property and owner type. Each setter calls SetValue with that same property, so the
 * style and the trigger address the same two dependency properties.
 */
using System;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	/// <summary>
	/// GetTargetType returns AnnotationPanel, which ties this style to that panel type. Each
	/// _Source twin takes a MarkupExtension instead of a literal, so XAML can supply a binding or
	/// resource reference for the same property through SetSource and GetSource_.
	/// </summary>
	public class AnnotationPanelStyle : PanelStyle {
		override protected Type GetTargetType() { return typeof(AnnotationPanel); }
		[
		DXTypedStyleDescription(typeof(AnnotationPanel), "AnnotationItem")
		]
		public AnnotationItem AnnotationItem { get { return GetValue<AnnotationItem>(AnnotationPanel.AnnotationItemProperty, typeof(AnnotationPanel)); } set { SetValue(AnnotationPanel.AnnotationItemProperty, value); } }
		[DXTypedStyleDescription(typeof(AnnotationPanel), "AnnotationItem")]
		public MarkupExtension AnnotationItem_Source { get { return GetSource_(AnnotationPanel.AnnotationItemProperty); } set { SetSource(AnnotationPanel.AnnotationItemProperty, value); } }
		[
		DXTypedStyleDescription(typeof(AnnotationPanel), "ElementType")
		]
		public AnnotationElementType ElementType { get { return GetValue<AnnotationElementType>(AnnotationPanel.ElementTypeProperty, typeof(AnnotationPanel)); } set { SetValue(AnnotationPanel.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(AnnotationPanel), "ElementType")]
		public MarkupExtension ElementType_Source { get { return GetSource_(AnnotationPanel.ElementTypeProperty); } set { SetSource(AnnotationPanel.ElementTypeProperty, value); } }
	}
	/// <summary>
	/// Unlike the style, this trigger wrapper has no _Source properties and no GetTargetType
	/// override. A trigger condition here can only be written as a literal typed value.
	/// </summary>
	public class AnnotationPanelTriggerExtension : PanelTriggerExtension {
		[
		DXTypedStyleDescription(typeof(AnnotationPanel), "AnnotationItem")
		]
		public AnnotationItem AnnotationItem { get { return GetValue<AnnotationItem>(AnnotationPanel.AnnotationItemProperty, typeof(AnnotationPanel)); } set { SetValue(AnnotationPanel.AnnotationItemProperty, value); } }
		[
		DXTypedStyleDescription(typeof(AnnotationPanel), "ElementType")
		]
		public AnnotationElementType ElementType { get { return GetValue<AnnotationElementType>(AnnotationPanel.ElementTypeProperty, typeof(AnnotationPanel)); } set { SetValue(AnnotationPanel.ElementTypeProperty, value); } }
	}
	#endregion
}
