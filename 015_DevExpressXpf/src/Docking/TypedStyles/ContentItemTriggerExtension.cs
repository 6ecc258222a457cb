using DevExpress.Xpf.Docking;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Docking.TypedStyles {	public class ContentItemTriggerExtension : BaseLayoutItemTriggerExtension {
		/// <summary>
		/// Gets or sets whether the ContentItem is activated when one of its child items is focused.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ActivateOnFocusing")]
		[Category("Behavior")]
		public DevExpress.Xpf.Docking.ActivateOnFocusing ActivateOnFocusing { get { return GetValue<DevExpress.Xpf.Docking.ActivateOnFocusing>(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ActivateOnFocusingProperty, value); } } 	[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "Content")]
		[Category("Content")]
		public object Content { get { return GetValue<object>(DevExpress.Xpf.Docking.ContentItem.ContentProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentProperty, value); } } 	[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplate")]
		public DataTemplate ContentTemplate { get { return GetValue<DataTemplate>(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentTemplateProperty, value); } } 	[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "ContentTemplateSelector")]
		public DataTemplateSelector ContentTemplateSelector { get { return GetValue<DataTemplateSelector>(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.ContentTemplateSelectorProperty, value); } } 
		/// <summary>
		/// Gets or sets a value that indicates whether an inner control receives focus when a container is activated.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "FocusContentOnActivating")]
		[Category("Behavior")]
 		public bool FocusContentOnActivating { get { return GetValue<bool>(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.FocusContentOnActivatingProperty, value); } } 
		/// <summary>
		/// For internal use only.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.ContentItem), "IsDataBound")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
 		public bool IsDataBound { get { return GetValue<bool>(DevExpress.Xpf.Docking.ContentItem.IsDataBoundProperty, typeof(DevExpress.Xpf.Docking.ContentItem)); } set { SetValue(DevExpress.Xpf.Docking.ContentItem.IsDataBoundProperty, value); } } 

	} 
}
