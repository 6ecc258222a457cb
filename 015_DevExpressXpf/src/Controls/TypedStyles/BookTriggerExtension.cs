/*
 * Provides typed trigger properties for the same eight Book dependency properties the style class
 * exposes. Each reads through GetValue with Book as owner type and writes through SetValue. No
 * _Source members exist here, so this class offers no MarkupExtension entry point for these
 * properties.
 */
using System.Collections;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Controls.TypedStyles {
	public class BookTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// Size is a struct, so the value returned here cannot be edited in place; assign a whole
		/// new Size instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "ActiveAreaSize")]
		public System.Windows.Size ActiveAreaSize { get { return GetValue<System.Windows.Size>(Book.ActiveAreaSizeProperty, typeof(Book)); } set { SetValue(Book.ActiveAreaSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationRate")]
		public double AnimationRate { get { return GetValue<double>(Book.AnimationRateProperty, typeof(Book)); } set { SetValue(Book.AnimationRateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "AnimationSpeed")]
		public double AnimationSpeed { get { return GetValue<double>(Book.AnimationSpeedProperty, typeof(Book)); } set { SetValue(Book.AnimationSpeedProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "DataSource")]
		public IList DataSource { get { return GetValue<IList>(Book.DataSourceProperty, typeof(Book)); } set { SetValue(Book.DataSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "FirstPage")]
		public PageType FirstPage { get { return GetValue<PageType>(Book.FirstPageProperty, typeof(Book)); } set { SetValue(Book.FirstPageProperty, value); } }
		/// <summary>
		/// The setter forwards any int, negatives included, to SetValue without a check.
		/// </summary>
		[DXTypedStyleDescription(typeof(Book), "PageIndex")]
		public int PageIndex { get { return GetValue<int>(Book.PageIndexProperty, typeof(Book)); } set { SetValue(Book.PageIndexProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "PageTemplate")]
		public DataTemplate PageTemplate { get { return GetValue<DataTemplate>(Book.PageTemplateProperty, typeof(Book)); } set { SetValue(Book.PageTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Book), "ShortAnimationSpeed")]
		public double ShortAnimationSpeed { get { return GetValue<double>(Book.ShortAnimationSpeedProperty, typeof(Book)); } set { SetValue(Book.ShortAnimationSpeedProperty, value); } }
	}
}
