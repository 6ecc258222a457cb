/*
 * Maps eight Book dependency properties, from ActiveAreaSize to ShortAnimationSpeed, onto a style
 * with typed setters. Each property appears twice. The plain member carries a literal value
 * through GetValue and SetValue, and its _Source twin carries a MarkupExtension through GetSource_
 * and SetSource. Both are keyed on the same Book dependency property field.
 */
using System.Collections;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	public class BookStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Names Book as the target type, matching the owner type every getter below passes to
		/// GetValue.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(Book); }
		[DXTypedStyleDescription(typeof(Book), "ActiveAreaSize")]
		public System.Windows.Size ActiveAreaSize { get { return GetValue<System.Windows.Size>(Book.ActiveAreaSizeProperty, typeof(Book)); } set { SetValue(Book.ActiveAreaSizeProperty, value); } }
		/// <summary>
		/// For example, assigning a Binding markup extension to ActiveAreaSize_Source in XAML calls
		/// SetSource(Book.ActiveAreaSizeProperty, binding) instead of passing a Size to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "ActiveAreaSize")]
		public MarkupExtension ActiveAreaSize_Source { get { return GetSource_(Book.ActiveAreaSizeProperty); } set { SetSource(Book.ActiveAreaSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationRate")]
		public double AnimationRate { get { return GetValue<double>(Book.AnimationRateProperty, typeof(Book)); } set { SetValue(Book.AnimationRateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationRate")]
		public MarkupExtension AnimationRate_Source { get { return GetSource_(Book.AnimationRateProperty); } set { SetSource(Book.AnimationRateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationSpeed")]
		public double AnimationSpeed { get { return GetValue<double>(Book.AnimationSpeedProperty, typeof(Book)); } set { SetValue(Book.AnimationSpeedProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationSpeed")]
		public MarkupExtension AnimationSpeed_Source { get { return GetSource_(Book.AnimationSpeedProperty); } set { SetSource(Book.AnimationSpeedProperty, value); } }
		/// <summary>
		/// DataSource is typed as the non-generic IList, so any list, an array included, can be
		/// assigned; the getter asks GetValue for an IList.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "DataSource")]
		public IList DataSource { get { return GetValue<IList>(Book.DataSourceProperty, typeof(Book)); } set { SetValue(Book.DataSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "DataSource")]
		public MarkupExtension DataSource_Source { get { return GetSource_(Book.DataSourceProperty); } set { SetSource(Book.DataSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "FirstPage")]
		public PageType FirstPage { get { return GetValue<PageType>(Book.FirstPageProperty, typeof(Book)); } set { SetValue(Book.FirstPageProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "FirstPage")]
		public MarkupExtension FirstPage_Source { get { return GetSource_(Book.FirstPageProperty); } set { SetSource(Book.FirstPageProperty, value); } }
		/// <summary>
		/// The PageIndex setter passes any int, negatives included, straight to SetValue without
		/// checking it.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "PageIndex")]
		public int PageIndex { get { return GetValue<int>(Book.PageIndexProperty, typeof(Book)); } set { SetValue(Book.PageIndexProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "PageIndex")]
		public MarkupExtension PageIndex_Source { get { return GetSource_(Book.PageIndexProperty); } set { SetSource(Book.PageIndexProperty, value); } }
		/// <summary>
		/// PageTemplate takes a DataTemplate, and its _Source twin below lets the template come
		/// from a markup extension such as a resource lookup.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "PageTemplate")]
		public DataTemplate PageTemplate { get { return GetValue<DataTemplate>(Book.PageTemplateProperty, typeof(Book)); } set { SetValue(Book.PageTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "PageTemplate")]
		public MarkupExtension PageTemplate_Source { get { return GetSource_(Book.PageTemplateProperty); } set { SetSource(Book.PageTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "ShortAnimationSpeed")]
		public double ShortAnimationSpeed { get { return GetValue<double>(Book.ShortAnimationSpeedProperty, typeof(Book)); } set { SetValue(Book.ShortAnimationSpeedProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "ShortAnimationSpeed")]
		public MarkupExtension ShortAnimationSpeed_Source { get { return GetSource_(Book.ShortAnimationSpeedProperty); } set { SetSource(Book.ShortAnimationSpeedProperty, value); } }
	}
}
