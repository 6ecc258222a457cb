// Stand-in for the outside WPF controls library (Controls): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Controls {
	public partial class BalanceMediaSlider : global::DevExpress.Xpf.Controls.MediaSlider {
	}
	public partial class BarCodeControl : global::System.Windows.Controls.Control {
		/// <summary>
		/// Each property in this file is registered without metadata, so its default is the CLR
		/// default of its type (false, 0 or null) and no change callback runs. Here BarCodeControl
		/// draws nothing from these values, unlike the library control, which renders the bar code
		/// from them.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AutoModuleProperty = global::System.Windows.DependencyProperty.Register("AutoModule", typeof(bool), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty BinaryDataProperty = global::System.Windows.DependencyProperty.Register("BinaryData", typeof(object), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty HorizontalTextAlignmentProperty = global::System.Windows.DependencyProperty.Register("HorizontalTextAlignment", typeof(global::System.Windows.HorizontalAlignment), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty ModuleProperty = global::System.Windows.DependencyProperty.Register("Module", typeof(double), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty ShowTextProperty = global::System.Windows.DependencyProperty.Register("ShowText", typeof(bool), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty SymbologyProperty = global::System.Windows.DependencyProperty.Register("Symbology", typeof(global::DevExpress.Xpf.Controls.SymbologyBase), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(string), typeof(BarCodeControl));
		public static readonly global::System.Windows.DependencyProperty VerticalTextAlignmentProperty = global::System.Windows.DependencyProperty.Register("VerticalTextAlignment", typeof(global::System.Windows.VerticalAlignment), typeof(BarCodeControl));
	}
	public partial class Book : global::System.Windows.Controls.Control {
		/// <summary>
		/// Book only stores these values for styles to read. It turns no pages, reads nothing from
		/// DataSource and runs no animation at any of these speeds.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActiveAreaSizeProperty = global::System.Windows.DependencyProperty.Register("ActiveAreaSize", typeof(global::System.Windows.Size), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty AnimationRateProperty = global::System.Windows.DependencyProperty.Register("AnimationRate", typeof(double), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty AnimationSpeedProperty = global::System.Windows.DependencyProperty.Register("AnimationSpeed", typeof(double), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty DataSourceProperty = global::System.Windows.DependencyProperty.Register("DataSource", typeof(object), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty FirstPageProperty = global::System.Windows.DependencyProperty.Register("FirstPage", typeof(global::DevExpress.Xpf.Controls.PageType), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty PageIndexProperty = global::System.Windows.DependencyProperty.Register("PageIndex", typeof(int), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty PageTemplateProperty = global::System.Windows.DependencyProperty.Register("PageTemplate", typeof(object), typeof(Book));
		public static readonly global::System.Windows.DependencyProperty ShortAnimationSpeedProperty = global::System.Windows.DependencyProperty.Register("ShortAnimationSpeed", typeof(double), typeof(Book));
	}
	public partial class ChapterPanel : global::System.Windows.Controls.Panel {
	}
	public partial class ChaptersDisplayType {
	}
	public partial class FullscreenControl : global::DevExpress.Xpf.Controls.MediaToggleButton {
	}
	public partial class HorizontalControlPanel : global::System.Windows.Controls.Control {
		/// <summary>
		/// Nothing on HorizontalControlPanel reads ChaptersDisplayType or ChaptersVisibility.
		/// Setting them changes no chapter display here.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ChaptersDisplayTypeProperty = global::System.Windows.DependencyProperty.Register("ChaptersDisplayType", typeof(global::DevExpress.Xpf.Controls.ChaptersDisplayType), typeof(HorizontalControlPanel));
		public static readonly global::System.Windows.DependencyProperty ChaptersVisibilityProperty = global::System.Windows.DependencyProperty.Register("ChaptersVisibility", typeof(global::System.Windows.Visibility), typeof(HorizontalControlPanel));
	}
	public partial class IFullBarCodeData {
	}
	public partial class IsMutedControl : global::DevExpress.Xpf.Controls.MediaToggleButton {
	}
	public partial class MediaButton : global::System.Windows.Controls.Button {
	}
	public partial class MediaItem {
	}
	public partial class MediaManager : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty BottomPanelProperty = global::System.Windows.DependencyProperty.Register("BottomPanel", typeof(object), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty InformationProperty = global::System.Windows.DependencyProperty.Register("Information", typeof(string), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty IsFullscreenProperty = global::System.Windows.DependencyProperty.Register("IsFullscreen", typeof(bool), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty IsRandomProperty = global::System.Windows.DependencyProperty.Register("IsRandom", typeof(bool), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty LeftPanelProperty = global::System.Windows.DependencyProperty.Register("LeftPanel", typeof(object), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty MediaListProperty = global::System.Windows.DependencyProperty.Register("MediaList", typeof(object), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty PositionInfoTextProperty = global::System.Windows.DependencyProperty.Register("PositionInfoText", typeof(string), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty PositionInfoTypeProperty = global::System.Windows.DependencyProperty.Register("PositionInfoType", typeof(global::DevExpress.Xpf.Controls.PositionInfoType), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty RightPanelProperty = global::System.Windows.DependencyProperty.Register("RightPanel", typeof(object), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty SelectedIndexProperty = global::System.Windows.DependencyProperty.Register("SelectedIndex", typeof(int), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty SelectedItemProperty = global::System.Windows.DependencyProperty.Register("SelectedItem", typeof(global::DevExpress.Xpf.Controls.MediaItem), typeof(MediaManager));
		public static readonly global::System.Windows.DependencyProperty TopPanelProperty = global::System.Windows.DependencyProperty.Register("TopPanel", typeof(object), typeof(MediaManager));
	}
	public partial class MediaSlider : global::System.Windows.Controls.Slider {
	}
	public partial class MediaSliderControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// These attached properties have no static GetChaptersDisplayType or
		/// SetChaptersDisplayType accessors, so only style setters and SetValue reach them. WPF
		/// needs those accessors to set an attached property through XAML attribute syntax.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ChaptersDisplayTypeProperty = global::System.Windows.DependencyProperty.RegisterAttached("ChaptersDisplayType", typeof(global::DevExpress.Xpf.Controls.ChaptersDisplayType), typeof(MediaSliderControl));
		public static readonly global::System.Windows.DependencyProperty ChaptersVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("ChaptersVisibility", typeof(object), typeof(MediaSliderControl));
	}
	public partial class MediaToggleButton : global::System.Windows.Controls.Primitives.ToggleButton {
	}
	public partial class NextMediaButton : global::DevExpress.Xpf.Controls.MediaButton {
	}
	public partial class PageType {
	}
	public partial class PlayPauseControl : global::DevExpress.Xpf.Controls.MediaToggleButton {
	}
	public partial class PositionInfoButton : global::DevExpress.Xpf.Controls.MediaButton {
	}
	public partial class PositionInfoType {
	}
	public partial class PositionSlider : global::System.Windows.Controls.Primitives.RangeBase {
	}
	public partial class PositionSliderItem : global::System.Windows.Controls.ContentControl {
	}
	public partial class PreviousMediaButton : global::DevExpress.Xpf.Controls.MediaButton {
	}
	public partial class StopMediaButton : global::DevExpress.Xpf.Controls.MediaButton {
	}
	public partial class SymbologyBase : global::DevExpress.Xpf.Core.DXFrameworkElement {
	}
	public partial class VerticalControlPanel : global::System.Windows.Controls.Control {
	}
	public partial class VolumeMediaSlider : global::DevExpress.Xpf.Controls.MediaSlider {
	}
	public partial class WizardButton : global::System.Windows.Controls.Button {
	}
	public partial class WizardDialogFooter : global::DevExpress.Xpf.Core.DialogFooter {
	}
	public partial class WizardFooterSeparator : global::DevExpress.Xpf.Controls.Native.WizardSeparator {
	}
	public partial class WizardHeaderSeparator : global::DevExpress.Xpf.Controls.Native.WizardSeparator {
	}
}
namespace DevExpress.Xpf.Controls.Internal {
	public partial class BarCodePainter : global::System.Windows.Controls.Control {
		/// <summary>
		/// BarCodePainter paints nothing in this stub. BarCodeData and Symbology are only stored.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BarCodeDataProperty = global::System.Windows.DependencyProperty.Register("BarCodeData", typeof(global::DevExpress.Xpf.Controls.IFullBarCodeData), typeof(BarCodePainter));
		public static readonly global::System.Windows.DependencyProperty SymbologyProperty = global::System.Windows.DependencyProperty.Register("Symbology", typeof(global::DevExpress.Xpf.Controls.SymbologyBase), typeof(BarCodePainter));
	}
}
namespace DevExpress.Xpf.Controls.Native {
	public partial class WizardControlInvisiblePanel : global::System.Windows.Controls.Panel {
	}
	public partial class WizardSeparator : global::System.Windows.Controls.Separator {
	}
}
namespace DevExpress.Xpf.Controls.Primitives.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
