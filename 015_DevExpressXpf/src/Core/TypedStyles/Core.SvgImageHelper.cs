/*
 * Typed style and trigger wrappers for SvgImageHelper's seven dependency properties: AutoSize,
 * Height, State, SvgImage, Target, TreeWalker and Width. Each style getter calls GetValue with the
 * SvgImageHelper property field and the SvgImageHelper type, and each setter calls SetValue, so
 * the wrapper keeps no state beyond what its base stores. The style adds a _Source partner for
 * each property, which routes a MarkupExtension through SetSource and GetSource_. The trigger
 * extension offers only the typed values. Neither class overrides GetTargetType; both derive
 * directly from the generic typed bases.
 */
using DevExpress.Utils.Design;
using DevExpress.Utils.Svg;
using DevExpress.Xpf.Core.Native;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Core.TypedStyles {
	public class SvgImageHelperStyle : TypedStyleBase {
		/// <summary>
		/// The attribute ties this wrapper to SvgImageHelper's AutoSize member, the same pair that
		/// the GetValue and SetValue calls below use. When editing, keep the string, the property
		/// field and the owner type in step.
		/// </summary>
		[DXTypedStyleDescription(typeof(SvgImageHelper), "AutoSize")]
		public bool AutoSize { get { return GetValue<bool>(SvgImageHelper.AutoSizeProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.AutoSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "AutoSize")]
		public MarkupExtension AutoSize_Source { get { return GetSource_(SvgImageHelper.AutoSizeProperty); } set { SetSource(SvgImageHelper.AutoSizeProperty, value); } }
		/// <summary>
		/// Height and Width are plain doubles that the wrapper passes to SetValue unchanged. This
		/// class checks no range itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Height")]
		public double Height { get { return GetValue<double>(SvgImageHelper.HeightProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.HeightProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Height")]
		public MarkupExtension Height_Source { get { return GetSource_(SvgImageHelper.HeightProperty); } set { SetSource(SvgImageHelper.HeightProperty, value); } }
		/// <summary>
		/// State is a string handed straight to SetValue; this class neither compares nor validates
		/// it.
		/// </summary>
		[DXTypedStyleDescription(typeof(SvgImageHelper), "State")]
		public string State { get { return GetValue<string>(SvgImageHelper.StateProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.StateProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "State")]
		public MarkupExtension State_Source { get { return GetSource_(SvgImageHelper.StateProperty); } set { SetSource(SvgImageHelper.StateProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "SvgImage")]
		public SvgImage SvgImage { get { return GetValue<SvgImage>(SvgImageHelper.SvgImageProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.SvgImageProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "SvgImage")]
		public MarkupExtension SvgImage_Source { get { return GetSource_(SvgImageHelper.SvgImageProperty); } set { SetSource(SvgImageHelper.SvgImageProperty, value); } }
		/// <summary>
		/// Target accepts any DependencyObject. A markup extension can be supplied through
		/// Target_Source instead of an element instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Target")]
		public DependencyObject Target { get { return GetValue<DependencyObject>(SvgImageHelper.TargetProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.TargetProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Target")]
		public MarkupExtension Target_Source { get { return GetSource_(SvgImageHelper.TargetProperty); } set { SetSource(SvgImageHelper.TargetProperty, value); } }
		/// <summary>
		/// TreeWalker is typed as ThemeTreeWalker, and TreeWalker_Source below accepts a markup
		/// extension in its place.
		/// </summary>
		[DXTypedStyleDescription(typeof(SvgImageHelper), "TreeWalker")]
		public ThemeTreeWalker TreeWalker { get { return GetValue<ThemeTreeWalker>(SvgImageHelper.TreeWalkerProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.TreeWalkerProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "TreeWalker")]
		public MarkupExtension TreeWalker_Source { get { return GetSource_(SvgImageHelper.TreeWalkerProperty); } set { SetSource(SvgImageHelper.TreeWalkerProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Width")]
		public double Width { get { return GetValue<double>(SvgImageHelper.WidthProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.WidthProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Width")]
		public MarkupExtension Width_Source { get { return GetSource_(SvgImageHelper.WidthProperty); } set { SetSource(SvgImageHelper.WidthProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart with the same seven typed properties and the same owner type but no
	/// _Source members, so through this class only literal typed values can be assigned.
	/// </summary>
	public class SvgImageHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(SvgImageHelper), "AutoSize")]
		public bool AutoSize { get { return GetValue<bool>(SvgImageHelper.AutoSizeProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.AutoSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Height")]
		public double Height { get { return GetValue<double>(SvgImageHelper.HeightProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.HeightProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "State")]
		public string State { get { return GetValue<string>(SvgImageHelper.StateProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.StateProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "SvgImage")]
		public SvgImage SvgImage { get { return GetValue<SvgImage>(SvgImageHelper.SvgImageProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.SvgImageProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Target")]
		public DependencyObject Target { get { return GetValue<DependencyObject>(SvgImageHelper.TargetProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.TargetProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "TreeWalker")]
		public ThemeTreeWalker TreeWalker { get { return GetValue<ThemeTreeWalker>(SvgImageHelper.TreeWalkerProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.TreeWalkerProperty, value); } }
		[DXTypedStyleDescription(typeof(SvgImageHelper), "Width")]
		public double Width { get { return GetValue<double>(SvgImageHelper.WidthProperty, typeof(SvgImageHelper)); } set { SetValue(SvgImageHelper.WidthProperty, value); } }
	}
}
