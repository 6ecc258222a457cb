/*
 * Exposes DocumentMDIContainer dependency properties to triggers as typed members. Each is read
 * through GetValue<T> with DocumentMDIContainer as the owner type and written through SetValue.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using System.Windows.Media;
	/// <summary>
	/// Compared with DocumentMDIContainerStyle, this class has no _Source members and adds
	/// HasMaximizedDocuments and IsHeaderVisible, two flags that the style class does not declare.
	/// </summary>
	public class DocumentMDIContainerTriggerExtension : psvItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ActualBackground")]
		public System.Windows.Media.Brush ActualBackground { get { return this.GetValue<System.Windows.Media.Brush>(DocumentMDIContainer.ActualBackgroundProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.ActualBackgroundProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "LayoutItem")]
		public DevExpress.Xpf.Docking.BaseLayoutItem LayoutItem { get { return this.GetValue<DevExpress.Xpf.Docking.BaseLayoutItem>(DocumentMDIContainer.LayoutItemProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.LayoutItemProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "ThemeDependentBackground")]
		public System.Windows.Media.Brush ThemeDependentBackground { get { return this.GetValue<System.Windows.Media.Brush>(DocumentMDIContainer.ThemeDependentBackgroundProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.ThemeDependentBackgroundProperty, value); } }
		/// <summary>
		/// HasMaximizedDocuments and IsHeaderVisible are bool-typed, so GetValue&lt;bool&gt;
		/// returns a value type here rather than a reference that could be null.
		/// </summary>
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "HasMaximizedDocuments")]
		public bool HasMaximizedDocuments { get { return this.GetValue<bool>(DocumentMDIContainer.HasMaximizedDocumentsProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.HasMaximizedDocumentsProperty, value); } }
		[DXTypedStyleDescription(typeof(DocumentMDIContainer), "IsHeaderVisible")]
		public bool IsHeaderVisible { get { return this.GetValue<bool>(DocumentMDIContainer.IsHeaderVisibleProperty, typeof(DocumentMDIContainer)); } set { SetValue(DocumentMDIContainer.IsHeaderVisibleProperty, value); } }
	}
}
