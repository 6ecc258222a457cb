using DevExpress.Xpf.Docking;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class LabelItemTriggerExtension : FixedItemTriggerExtension {
		/// <summary>
		/// The trigger exposes only typed values. It has no _Source members, because trigger
		/// conditions compare against fixed values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "Content")]
		[Category("Content")]
		public object Content { get { return GetValue<object>(DevExpress.Xpf.Docking.LabelItem.ContentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentProperty, value); } } 	/// <summary>
		/// Gets or sets the alignment of the control's content.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentHorizontalAlignment")]
		[Category("Content")]
 		public System.Windows.HorizontalAlignment ContentHorizontalAlignment { get { return GetValue<System.Windows.HorizontalAlignment>(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentHorizontalAlignmentProperty, value); } } 	/// <summary>
		/// Gets or sets the data template used to customize the appearance of the object's content.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplate")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentTemplateProperty, value); } } 	/// <summary>
		/// Gets or sets a template selector that employs custom logic to choose a template used to display the content of the object.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentTemplateSelector")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentTemplateSelectorProperty, value); } } 	/// <summary>
		/// Gets or sets the vertical alignment of the control's content.
		/// This is a dependency property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "ContentVerticalAlignment")]
		[Category("Content")]
 		public System.Windows.VerticalAlignment ContentVerticalAlignment { get { return GetValue<System.Windows.VerticalAlignment>(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.ContentVerticalAlignmentProperty, value); } } 
		/// <summary>
		/// HasContent can be used as a trigger condition, for example to react when a label has no
		/// content. The style does not offer it as a setter.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LabelItem), "HasContent")]
 		public bool HasContent { get { return GetValue<bool>(DevExpress.Xpf.Docking.LabelItem.HasContentProperty, typeof(DevExpress.Xpf.Docking.LabelItem)); } set { SetValue(DevExpress.Xpf.Docking.LabelItem.HasContentProperty, value); } } 

	} 
}
