using DevExpress.Xpf.Docking;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class LabelItemStyle : FixedItemStyle { 
		/// <summary>
		/// LabelItem properties are declared here against LabelItem's own dependency properties,
		/// not against ContentItem's, even though the names match.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Docking.LabelItem);
		}

		/// <summary>
		/// This uses LabelItem.ContentProperty. Swapping it for the ContentItem property would make
		/// the style set the wrong property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "Content")]
		[Category("Content")]
		public object Content { get { return GetValue<object>(DevExpress.Xpf.Docking.LabelItem.ContentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentProperty, value); } } 
		/// <summary>
		/// The markup extension form of LabelItem Content. Set it or the typed Content, not both.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "Content")]
		[Category("Content")]
		public MarkupExtension Content_Source { get { return GetSource_(DevExpress.Xpf.Docking.LabelItem.ContentProperty); } set { SetSource(DevExpress.Xpf.Docking.LabelItem.ContentProperty, value); } }

		/// <summary>
		/// Gets or sets the alignment of the control's content.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentHorizontalAlignment")]
		[Category("Content")]
 		public System.Windows.HorizontalAlignment ContentHorizontalAlignment { get { return GetValue<System.Windows.HorizontalAlignment>(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty, value); } } 
		/// <summary>
		/// Gets or sets the alignment of the control's content.
		/// </summary>
		[Category("Content")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentHorizontalAlignment")]
		public MarkupExtension ContentHorizontalAlignment_Source { get { return GetSource_(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty); } set { SetSource(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty, value); } } 

		/// <summary>
		/// Gets or sets the data template used to customize the appearance of the object's content.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplate")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty, value); } } 
		/// <summary>
		/// Gets or sets the data template used to customize the appearance of the object's content.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplate")]
		public MarkupExtension ContentTemplate_Source { get { return GetSource_(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty); } set { SetSource(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty, value); } } 

		/// <summary>
		/// Gets or sets a template selector that employs custom logic to choose a template used to display the content of the object.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplateSelector")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty, value); } } 
		/// <summary>
		/// Gets or sets a template selector that employs custom logic to choose a template used to display the content of the object.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplateSelector")]
		public MarkupExtension ContentTemplateSelector_Source { get { return GetSource_(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty); } set { SetSource(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty, value); } }

		/// <summary>
		/// Gets or sets the vertical alignment of the control's content.
		/// This is a dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentVerticalAlignment")]
		[Category("Content")]
 		public System.Windows.VerticalAlignment ContentVerticalAlignment { get { return GetValue<System.Windows.VerticalAlignment>(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty, value); } } 
		/// <summary>
		/// Gets or sets the vertical alignment of the control's content.
		/// This is a dependency property.
		/// </summary>
		[Category("Content")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentVerticalAlignment")]
		public MarkupExtension ContentVerticalAlignment_Source { get { return GetSource_(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty); } set { SetSource(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty, value); } } 

	} 
}
