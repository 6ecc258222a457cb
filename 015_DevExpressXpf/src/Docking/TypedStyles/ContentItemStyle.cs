/*
 * Exposes the ContentItem dependency properties as typed properties of a style, so a style for
 * that item can be written with checked member names instead of property strings. GetTargetType
 * names ContentItem as the styled type, and BaseLayoutItemStyle supplies the inherited members.
 * Each value property's getter calls the base GetValue with the ContentItem dependency property
 * and ContentItem as the owner type. Its setter calls SetValue with that same property. Each
 * companion _Source property stores a MarkupExtension for the same dependency property through
 * SetSource and reads it back with GetSource_. This lets the value come from a markup extension
 * such as a binding rather than a literal.
 */
using DevExpress.Xpf.Docking;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class ContentItemStyle : BaseLayoutItemStyle { 
		/// <summary>
		/// Overrides the base hook so the style targets ContentItem instead of the base layout item
		/// type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.ContentItem);
		}

		/// <summary>
		/// Gets or sets whether the ContentItem is activated when one of its child items is focused.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ActivateOnFocusing")]
		[Category("Behavior")]
		public DevExpress.Xpf.Docking.ActivateOnFocusing ActivateOnFocusing { get { return GetValue<DevExpress.Xpf.Docking.ActivateOnFocusing>(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty, value); } } 
		/// <summary>
		/// Shares ActivateOnFocusingProperty with the value property above, so a change to that key
		/// must be made in both members.
		/// </summary>
		[Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ActivateOnFocusing")]
		public MarkupExtension ActivateOnFocusing_Source { get { return GetSource_(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty); } set { SetSource(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty, value); } } 

		/// <summary>
		/// Typed as object, the generic argument given to GetValue, so any content can be assigned
		/// without conversion.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "Content")]
		[Category("Content")]
		public object Content { get { return GetValue<object>(DevExpress.Xpf.Docking.ContentItem.ContentProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentProperty, value); } } 
		/// <summary>
		/// Both accessors address ContentProperty, like Content, but store a MarkupExtension
		/// through SetSource instead of a value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "Content")]
		[Category("Content")]
		public MarkupExtension Content_Source { get { return GetSource_(DevExpress.Xpf.Docking.ContentItem.ContentProperty); } set { SetSource(DevExpress.Xpf.Docking.ContentItem.ContentProperty, value); } } 

		/// <summary>
		/// Has no Category attribute, unlike Content, so property browsers place it outside the
		/// Content group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplate")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty, value); } } 
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplate")]
		public MarkupExtension ContentTemplate_Source { get { return GetSource_(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty); } set { SetSource(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty, value); } } 

		/// <summary>
		/// Uses DataTemplateSelector as the generic argument to GetValue for
		/// ContentTemplateSelectorProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplateSelector")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty, value); } } 
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplateSelector")]
		public MarkupExtension ContentTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty, value); } } 

		/// <summary>
		/// Gets or sets a value that indicates whether an inner control receives focus when a container is activated.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "FocusContentOnActivating")]
		[Category("Behavior")]
 		public bool FocusContentOnActivating { get { return GetValue<bool>(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty, value); } } 
		/// <summary>
		/// Source twin of FocusContentOnActivating, with its attributes listed in the other order,
		/// which changes nothing.
		/// </summary>
		[Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "FocusContentOnActivating")]
		public MarkupExtension FocusContentOnActivating_Source { get { return GetSource_(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty); } set { SetSource(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty, value); } }

	} 
}
