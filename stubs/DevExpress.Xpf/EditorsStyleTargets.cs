// Stand-in for the outside WPF controls library (Editors): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Editors {
	public partial class AnimationElementBase : global::System.Windows.Controls.Canvas {
		public static readonly global::System.Windows.DependencyProperty AccelerateRatioProperty = global::System.Windows.DependencyProperty.Register("AccelerateRatio", typeof(double), typeof(AnimationElementBase));
	}
	public partial class AreaSparklineStyleSettings : global::DevExpress.Xpf.Editors.LineSparklineStyleSettings {
		public static readonly global::System.Windows.DependencyProperty AreaOpacityProperty = global::System.Windows.DependencyProperty.Register("AreaOpacity", typeof(double), typeof(AreaSparklineStyleSettings));
	}
	public partial class BarSparklineStyleSettings : global::DevExpress.Xpf.Editors.Settings.SparklineStyleSettings {
		public static readonly global::System.Windows.DependencyProperty BarDistanceProperty = global::System.Windows.DependencyProperty.Register("BarDistance", typeof(int), typeof(BarSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightNegativePointsProperty = global::System.Windows.DependencyProperty.Register("HighlightNegativePoints", typeof(bool), typeof(BarSparklineStyleSettings));
	}
	public partial class BaseEditStyleSettings : global::System.Windows.FrameworkElement {
	}
	public partial class BaseProgressBarStyleSettings : global::DevExpress.Xpf.Editors.BaseEditStyleSettings {
		public static readonly global::System.Windows.DependencyProperty AccelerateRatioProperty = global::System.Windows.DependencyProperty.Register("AccelerateRatio", typeof(global::System.Double), typeof(BaseProgressBarStyleSettings));
	}
	public partial class BrushEditBase : global::DevExpress.Xpf.Editors.BaseEdit {
		/// <summary>
		/// BrushType is an empty class in this stub. This property and the other BrushType-typed
		/// properties below therefore default to null and take only references. In the library
		/// BrushType is an enum of brush kinds.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty BrushTypeProperty = global::System.Windows.DependencyProperty.Register("BrushType", typeof(global::DevExpress.Xpf.Editors.BrushType), typeof(BrushEditBase));
	}
	public partial class BrushEditPropertyProvider {
	}
	public partial class BrushEditStyleSettingsBase : global::DevExpress.Xpf.Editors.BaseEditStyleSettings {
	}
	public partial class BrushType {
	}
	public partial class BrushTypeSelectorControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty BrushTypeProperty = global::System.Windows.DependencyProperty.Register("BrushType", typeof(global::DevExpress.Xpf.Editors.BrushType), typeof(BrushTypeSelectorControl));
	}
	public partial class ButtonClose : global::System.Windows.Controls.Button {
	}
	public partial class ButtonContainer : global::System.Windows.Controls.ContentPresenter {
	}
	public partial class ButtonEditStyleSettings : global::DevExpress.Xpf.Editors.TextEditStyleSettings {
	}
	public partial class ButtonInfo : global::DevExpress.Xpf.Editors.ButtonInfoBase {
		public static readonly global::System.Windows.DependencyProperty ButtonKindProperty = global::System.Windows.DependencyProperty.Register("ButtonKind", typeof(global::DevExpress.Xpf.Core.ButtonKind), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(global::System.Windows.Input.ICommand), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.Register("CommandTarget", typeof(global::System.Windows.IInputElement), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty ContentRenderTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentRenderTemplate", typeof(global::DevExpress.Xpf.Core.Native.RenderTemplate), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(global::System.Windows.DataTemplate), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty GlyphKindProperty = global::System.Windows.DependencyProperty.Register("GlyphKind", typeof(global::DevExpress.Xpf.Core.GlyphKind), typeof(ButtonInfo));
		public static readonly global::System.Windows.DependencyProperty IsCheckedProperty = global::System.Windows.DependencyProperty.Register("IsChecked", typeof(object), typeof(ButtonInfo));
	}
	public partial class ButtonInfoBase : global::System.Windows.FrameworkContentElement {
		public static readonly global::System.Windows.DependencyProperty ActualMarginProperty = global::System.Windows.DependencyProperty.Register("ActualMargin", typeof(global::System.Windows.Thickness), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty ClickModeProperty = global::System.Windows.DependencyProperty.Register("ClickMode", typeof(global::System.Windows.Controls.ClickMode), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty ForegroundProperty = global::System.Windows.DependencyProperty.Register("Foreground", typeof(global::System.Windows.Media.Brush), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IndexProperty = global::System.Windows.DependencyProperty.Register("Index", typeof(int), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IsDefaultButtonProperty = global::System.Windows.DependencyProperty.Register("IsDefaultButton", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IsFirstProperty = global::System.Windows.DependencyProperty.Register("IsFirst", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IsLastProperty = global::System.Windows.DependencyProperty.Register("IsLast", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IsLeftProperty = global::System.Windows.DependencyProperty.Register("IsLeft", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty IsPressedProperty = global::System.Windows.DependencyProperty.Register("IsPressed", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty MarginProperty = global::System.Windows.DependencyProperty.Register("Margin", typeof(global::System.Windows.Thickness), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty MarginCorrectionProperty = global::System.Windows.DependencyProperty.Register("MarginCorrection", typeof(global::System.Windows.Thickness), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty RaiseClickEventInInplaceInactiveModeProperty = global::System.Windows.DependencyProperty.Register("RaiseClickEventInInplaceInactiveMode", typeof(bool), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty RenderTemplateProperty = global::System.Windows.DependencyProperty.Register("RenderTemplate", typeof(global::DevExpress.Xpf.Core.Native.RenderTemplate), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty TemplateProperty = global::System.Windows.DependencyProperty.Register("Template", typeof(object), typeof(ButtonInfoBase));
		public static readonly global::System.Windows.DependencyProperty VisibilityProperty = global::System.Windows.DependencyProperty.Register("Visibility", typeof(global::System.Windows.Visibility), typeof(ButtonInfoBase));
	}
	public partial class ButtonInfoCollection {
	}
	public partial class ButtonsControl : global::System.Windows.Controls.ItemsControl {
	}
	public partial class ButtonsPanel : global::System.Windows.Controls.Panel {
	}
	/// <summary>
	/// This delegate takes plain EventArgs, as does every delegate in this file, so a handler gets
	/// no event data. The library's editor delegates, such as those for EditValueChanged,
	/// CustomDisplayText and Validate, pass their own event-args classes.
	/// </summary>
	public delegate void CalculatorCustomErrorTextEventHandler(object sender, global::System.EventArgs e);
	public partial class CheckEditBox {
	}
	public partial class CheckEditPropertyProvider {
	}
	public delegate void ClosePopupEventHandler(object sender, global::System.EventArgs e);
	public partial class ColorChooser : global::DevExpress.Xpf.Editors.Internal.ColorPicker {
	}
	public partial class ComboBoxEditItem : global::DevExpress.Xpf.Editors.ListBoxEditItem {
	}
	public partial class ContentDisplayMode {
	}
	public partial class CriteriaOperatorType {
	}
	/// <summary>
	/// In the library the args carry the edit value and a display text the handler can replace.
	/// Here there is nothing to read or set, so a handler cannot change the text.
	/// </summary>
	public delegate void CustomDisplayTextEventHandler(object sender, global::System.EventArgs e);
	public delegate void CustomPasswordStrengthEventHandler(object sender, global::System.EventArgs e);
	public partial class DXScrollViewer : global::System.Windows.Controls.ScrollViewer {
		public static readonly global::System.Windows.DependencyProperty HorizontalSnapPointsAlignmentProperty = global::System.Windows.DependencyProperty.Register("HorizontalSnapPointsAlignment", typeof(global::DevExpress.Xpf.Editors.SnapPointsAlignment), typeof(DXScrollViewer));
		public static readonly global::System.Windows.DependencyProperty IsLoopedProperty = global::System.Windows.DependencyProperty.Register("IsLooped", typeof(global::System.Boolean), typeof(DXScrollViewer));
		public static readonly global::System.Windows.DependencyProperty VerticalSnapPointsAlignmentProperty = global::System.Windows.DependencyProperty.Register("VerticalSnapPointsAlignment", typeof(global::DevExpress.Xpf.Editors.SnapPointsAlignment), typeof(DXScrollViewer));
		public static readonly global::System.Windows.RoutedEvent ViewChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ViewChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Editors.ViewChangedEventHandler), typeof(DXScrollViewer));
	}
	public partial class DXScrollViewerExtensions : global::System.Windows.DependencyObject {
		/// <summary>
		/// Registered as attached without the static GetScrollData and SetScrollData accessors that
		/// public attached properties normally come with. In this stub it can only be read or
		/// written through GetValue and SetValue with this field. The same holds for every attached
		/// property in this file.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ScrollDataProperty = global::System.Windows.DependencyProperty.RegisterAttached("ScrollData", typeof(global::DevExpress.Xpf.Editors.ScrollData), typeof(DXScrollViewerExtensions));
	}
	public partial class DateEditPopupContentType {
	}
	public partial class DateTimePickerSelector : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsAnimatedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsAnimated", typeof(global::System.Boolean), typeof(DateTimePickerSelector));
		public static readonly global::System.Windows.DependencyProperty IsExpandedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsExpanded", typeof(global::System.Boolean), typeof(DateTimePickerSelector));
		public static readonly global::System.Windows.DependencyProperty UseTransitionsProperty = global::System.Windows.DependencyProperty.RegisterAttached("UseTransitions", typeof(global::System.Boolean), typeof(DateTimePickerSelector));
		public static readonly global::System.Windows.DependencyProperty VisibleItemsCountProperty = global::System.Windows.DependencyProperty.RegisterAttached("VisibleItemsCount", typeof(global::System.Int32), typeof(DateTimePickerSelector));
	}
	public partial class EditMode {
	}
	public partial class EditStyleSettings : global::DevExpress.Xpf.Editors.BaseEditStyleSettings {
	}
	/// <summary>
	/// In the library these args carry the old and new edit values. Here a handler learns only that
	/// a change happened.
	/// </summary>
	public delegate void EditValueChangedEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// In the library the changing args carry the old and new values and let a handler cancel the
	/// change. With plain EventArgs a handler can neither inspect the change nor stop it.
	/// </summary>
	public delegate void EditValueChangingEventHandler(object sender, global::System.EventArgs e);
	public partial class EditorControl : global::System.Windows.Controls.Control {
	}
	public partial class ErrorControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class FilterControlColumnProvider : global::System.Windows.Controls.Decorator {
		public static readonly global::System.Windows.DependencyProperty AdditionalPropertiesProperty = global::System.Windows.DependencyProperty.Register("AdditionalProperties", typeof(global::DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection), typeof(FilterControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty HiddenPropertiesProperty = global::System.Windows.DependencyProperty.Register("HiddenProperties", typeof(global::DevExpress.Xpf.Editors.Filtering.PropertyNameCollection), typeof(FilterControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceTypeProperty = global::System.Windows.DependencyProperty.Register("ItemsSourceType", typeof(object), typeof(FilterControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty SourceControlProperty = global::System.Windows.DependencyProperty.Register("SourceControl", typeof(global::DevExpress.Xpf.Editors.Filtering.IFilteredComponent), typeof(FilterControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty UpperCasePropertyNamesProperty = global::System.Windows.DependencyProperty.Register("UpperCasePropertyNames", typeof(bool), typeof(FilterControlColumnProvider));
	}
	/// <summary>
	/// This enum declares no members, so its only value is the zero default. The library's FindMode
	/// names its find modes.
	/// </summary>
	public enum FindMode { }
	public partial class FontEdit : global::DevExpress.Xpf.Editors.ComboBoxEdit {
		public static readonly global::System.Windows.DependencyProperty AllowConfirmFontUseDialogProperty = global::System.Windows.DependencyProperty.Register("AllowConfirmFontUseDialog", typeof(bool), typeof(FontEdit));
		public static readonly global::System.Windows.DependencyProperty FontProperty = global::System.Windows.DependencyProperty.Register("Font", typeof(global::System.Windows.Media.FontFamily), typeof(FontEdit));
	}
	public partial class HighlightedTextCriteria {
	}
	public partial class HorizontalAnimationElement : global::DevExpress.Xpf.Editors.AnimationElementBase {
	}
	public partial class INativeImageRenderer {
	}
	public partial class InplaceBaseEdit : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty EditCoreStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("EditCoreStyle", typeof(object), typeof(InplaceBaseEdit));
		public static readonly global::System.Windows.DependencyProperty EditValueProperty = global::System.Windows.DependencyProperty.RegisterAttached("EditValue", typeof(object), typeof(InplaceBaseEdit));
	}
	public partial class LineSparklineStyleSettings : global::DevExpress.Xpf.Editors.Settings.SparklineStyleSettings {
		public static readonly global::System.Windows.DependencyProperty EndPointMarkerSizeProperty = global::System.Windows.DependencyProperty.Register("EndPointMarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty HighlightNegativePointsProperty = global::System.Windows.DependencyProperty.Register("HighlightNegativePoints", typeof(bool), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty LineWidthProperty = global::System.Windows.DependencyProperty.Register("LineWidth", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MarkerBrushProperty = global::System.Windows.DependencyProperty.Register("MarkerBrush", typeof(global::System.Windows.Media.SolidColorBrush), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MaxPointMarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MaxPointMarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty MinPointMarkerSizeProperty = global::System.Windows.DependencyProperty.Register("MinPointMarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty NegativePointMarkerSizeProperty = global::System.Windows.DependencyProperty.Register("NegativePointMarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty ShowMarkersProperty = global::System.Windows.DependencyProperty.Register("ShowMarkers", typeof(bool), typeof(LineSparklineStyleSettings));
		public static readonly global::System.Windows.DependencyProperty StartPointMarkerSizeProperty = global::System.Windows.DependencyProperty.Register("StartPointMarkerSize", typeof(int), typeof(LineSparklineStyleSettings));
	}
	public partial class ListBoxEditItem : global::DevExpress.Xpf.Editors.ListBoxEditItemBase {
	}
	public partial class ListBoxEditItemBase : global::System.Windows.Controls.ListBoxItem {
	}
	public partial class ListBoxRadioButton : global::System.Windows.Controls.RadioButton {
	}
	public partial class MemoEditPropertyProvider {
	}
	public partial class MemoEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBaseEditStyleSettings {
	}
	public partial class NativeImage : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty RendererProperty = global::System.Windows.DependencyProperty.Register("Renderer", typeof(global::DevExpress.Xpf.Editors.INativeImageRenderer), typeof(NativeImage));
	}
	public delegate void OpenPopupEventHandler(object sender, global::System.EventArgs e);
	public partial class PasswordBoxEdit : global::DevExpress.Xpf.Editors.TextEditBase {
		public static readonly global::System.Windows.DependencyProperty CapsLockWarningToolTipTemplateProperty = global::System.Windows.DependencyProperty.Register("CapsLockWarningToolTipTemplate", typeof(object), typeof(PasswordBoxEdit));
		public static readonly global::System.Windows.DependencyProperty PasswordProperty = global::System.Windows.DependencyProperty.Register("Password", typeof(string), typeof(PasswordBoxEdit));
		public static readonly global::System.Windows.DependencyProperty PasswordCharProperty = global::System.Windows.DependencyProperty.Register("PasswordChar", typeof(char), typeof(PasswordBoxEdit));
		/// <summary>
		/// PasswordStrength is an empty class in this stub, so this property defaults to null. In
		/// the library PasswordStrength is an enum of strength levels.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty PasswordStrengthProperty = global::System.Windows.DependencyProperty.Register("PasswordStrength", typeof(global::DevExpress.Xpf.Editors.PasswordStrength), typeof(PasswordBoxEdit));
		public static readonly global::System.Windows.DependencyProperty ShowCapsLockWarningToolTipProperty = global::System.Windows.DependencyProperty.Register("ShowCapsLockWarningToolTip", typeof(bool), typeof(PasswordBoxEdit));
		public static readonly global::System.Windows.RoutedEvent CustomPasswordStrengthEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomPasswordStrength", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Editors.CustomPasswordStrengthEventHandler), typeof(PasswordBoxEdit));
	}
	public partial class PasswordStrength {
	}
	public partial class PopupBaseEditStyleSettings : global::DevExpress.Xpf.Editors.ButtonEditStyleSettings {
	}
	public partial class PopupBrushEditBase : global::DevExpress.Xpf.Editors.PopupBaseEdit {
		public static readonly global::System.Windows.DependencyProperty AllowEditBrushTypeProperty = global::System.Windows.DependencyProperty.Register("AllowEditBrushType", typeof(bool), typeof(PopupBrushEditBase));
		public static readonly global::System.Windows.DependencyProperty BrushTypeProperty = global::System.Windows.DependencyProperty.Register("BrushType", typeof(global::DevExpress.Xpf.Editors.BrushType), typeof(PopupBrushEditBase));
		public static readonly global::System.Windows.DependencyProperty ChipBorderBrushProperty = global::System.Windows.DependencyProperty.Register("ChipBorderBrush", typeof(object), typeof(PopupBrushEditBase));
	}
	public partial class PopupBrushEditPropertyProvider : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.RegisterAttached("Brush", typeof(object), typeof(PopupBrushEditPropertyProvider));
	}
	public partial class PopupBrushEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBrushEditStyleSettingsBase {
	}
	public partial class PopupBrushEditStyleSettingsBase : global::DevExpress.Xpf.Editors.PopupBaseEditStyleSettings {
	}
	public partial class PopupCalcEdit : global::DevExpress.Xpf.Editors.PopupBaseEdit {
		public static readonly global::System.Windows.DependencyProperty IsPopupAutoWidthProperty = global::System.Windows.DependencyProperty.Register("IsPopupAutoWidth", typeof(bool), typeof(PopupCalcEdit));
		public static readonly global::System.Windows.DependencyProperty PrecisionProperty = global::System.Windows.DependencyProperty.Register("Precision", typeof(int), typeof(PopupCalcEdit));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(decimal), typeof(PopupCalcEdit));
		public static readonly global::System.Windows.RoutedEvent CustomErrorTextEvent = global::System.Windows.EventManager.RegisterRoutedEvent("CustomErrorText", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Editors.CalculatorCustomErrorTextEventHandler), typeof(PopupCalcEdit));
	}
	public partial class PopupCalcEditPropertyProvider {
	}
	public partial class PopupCalcEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBaseEditStyleSettings {
	}
	/// <summary>
	/// This enum declares no members, so its only value is zero. The library's PopupFooterButtons
	/// names the button sets a popup footer can show.
	/// </summary>
	public enum PopupFooterButtons { }
	public partial class PopupLinearGradientBrushEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBrushEditStyleSettingsBase {
	}
	public partial class PopupRadialGradientBrushEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBrushEditStyleSettingsBase {
	}
	public partial class PopupSolidColorBrushEditStyleSettings : global::DevExpress.Xpf.Editors.PopupBrushEditStyleSettingsBase {
	}
	public partial class PostMode {
	}
	public delegate void ProcessNewValueEventHandler(object sender, global::System.EventArgs e);
	public partial class ProgressBarEdit : global::DevExpress.Xpf.Editors.RangeBaseEdit {
		public static readonly global::System.Windows.DependencyProperty AdditionalForegroundProperty = global::System.Windows.DependencyProperty.Register("AdditionalForeground", typeof(object), typeof(ProgressBarEdit));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(ProgressBarEdit));
		/// <summary>
		/// ContentDisplayMode is an empty class here, so this property defaults to null rather than
		/// to an enum value as in the library.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ContentDisplayModeProperty = global::System.Windows.DependencyProperty.Register("ContentDisplayMode", typeof(global::DevExpress.Xpf.Editors.ContentDisplayMode), typeof(ProgressBarEdit));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(ProgressBarEdit));
		public static readonly global::System.Windows.DependencyProperty IsIndeterminateProperty = global::System.Windows.DependencyProperty.Register("IsIndeterminate", typeof(bool), typeof(ProgressBarEdit));
		public static readonly global::System.Windows.DependencyProperty IsPercentProperty = global::System.Windows.DependencyProperty.Register("IsPercent", typeof(bool), typeof(ProgressBarEdit));
	}
	public partial class ProgressBarEditPropertyProvider {
	}
	public partial class ProgressBarMarqueeHorizontalAnimationControl : global::System.Windows.Controls.Control {
	}
	public partial class ProgressBarMarqueeStyleSettings : global::DevExpress.Xpf.Editors.BaseProgressBarStyleSettings {
	}
	public partial class ProgressBarMarqueeVerticalAnimationControl : global::System.Windows.Controls.Control {
	}
	public partial class ProgressBarStyleSettings : global::DevExpress.Xpf.Editors.BaseProgressBarStyleSettings {
	}
	public partial class RangeBaseEdit : global::DevExpress.Xpf.Editors.BaseEdit {
		public static readonly global::System.Windows.DependencyProperty LargeStepProperty = global::System.Windows.DependencyProperty.Register("LargeStep", typeof(double), typeof(RangeBaseEdit));
		public static readonly global::System.Windows.DependencyProperty MaximumProperty = global::System.Windows.DependencyProperty.Register("Maximum", typeof(double), typeof(RangeBaseEdit));
		public static readonly global::System.Windows.DependencyProperty MinimumProperty = global::System.Windows.DependencyProperty.Register("Minimum", typeof(double), typeof(RangeBaseEdit));
		/// <summary>
		/// This property is typed object, so any value is accepted and it starts as null. In the
		/// library RangeBaseEdit.Orientation has the type System.Windows.Controls.Orientation.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(RangeBaseEdit));
		public static readonly global::System.Windows.DependencyProperty SmallStepProperty = global::System.Windows.DependencyProperty.Register("SmallStep", typeof(double), typeof(RangeBaseEdit));
		public static readonly global::System.Windows.DependencyProperty ValueProperty = global::System.Windows.DependencyProperty.Register("Value", typeof(double), typeof(RangeBaseEdit));
	}
	public partial class RangeEditBaseInfo : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty LayoutInfoProperty = global::System.Windows.DependencyProperty.RegisterAttached("LayoutInfo", typeof(global::DevExpress.Xpf.Editors.RangeEditBaseInfo), typeof(RangeEditBaseInfo));
	}
	public partial class RangeEditBasePanel : global::System.Windows.Controls.Control {
	}
	public partial class ScrollData : global::System.Windows.FrameworkElement {
	}
	public partial class ScrollUnit {
	}
	public partial class SearchControl {
	}
	public partial class SearchControlColumnProvider : global::System.Windows.Controls.Decorator {
		public static readonly global::System.Windows.DependencyProperty AdditionalPropertiesProperty = global::System.Windows.DependencyProperty.Register("AdditionalProperties", typeof(global::DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection), typeof(SearchControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty HiddenPropertiesProperty = global::System.Windows.DependencyProperty.Register("HiddenProperties", typeof(global::DevExpress.Xpf.Editors.Filtering.PropertyNameCollection), typeof(SearchControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceTypeProperty = global::System.Windows.DependencyProperty.Register("ItemsSourceType", typeof(object), typeof(SearchControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty SourceControlProperty = global::System.Windows.DependencyProperty.Register("SourceControl", typeof(global::DevExpress.Xpf.Editors.Filtering.IFilteredComponent), typeof(SearchControlColumnProvider));
		public static readonly global::System.Windows.DependencyProperty UpperCasePropertyNamesProperty = global::System.Windows.DependencyProperty.Register("UpperCasePropertyNames", typeof(bool), typeof(SearchControlColumnProvider));
	}
	public partial class SelectAllItemCheckEdit : global::System.Windows.Controls.Control {
	}
	public partial class SnapPointsAlignment {
	}
	public partial class SolidColorBrushEditStyleSettings : global::DevExpress.Xpf.Editors.BrushEditStyleSettingsBase {
	}
	public partial class SpinButton : global::System.Windows.Controls.Primitives.RepeatButton {
		public static readonly global::System.Windows.DependencyProperty StartIntervalProperty = global::System.Windows.DependencyProperty.Register("StartInterval", typeof(global::System.Int32), typeof(SpinButton));
	}
	public partial class SpinButtonInfo : global::DevExpress.Xpf.Editors.ButtonInfoBase {
		public static readonly global::System.Windows.DependencyProperty ActualSpinDownCommandProperty = global::System.Windows.DependencyProperty.Register("ActualSpinDownCommand", typeof(global::System.Windows.Input.ICommand), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty ActualSpinUpCommandProperty = global::System.Windows.DependencyProperty.Register("ActualSpinUpCommand", typeof(global::System.Windows.Input.ICommand), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinDownCommandProperty = global::System.Windows.DependencyProperty.Register("SpinDownCommand", typeof(global::System.Windows.Input.ICommand), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinDownCommandParameterProperty = global::System.Windows.DependencyProperty.Register("SpinDownCommandParameter", typeof(object), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinDownCommandTargetProperty = global::System.Windows.DependencyProperty.Register("SpinDownCommandTarget", typeof(global::System.Windows.IInputElement), typeof(SpinButtonInfo));
		/// <summary>
		/// SpinStyle is an empty class in this stub, so the property defaults to null. The
		/// library's SpinStyle is an enum of spin-button layouts.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty SpinStyleProperty = global::System.Windows.DependencyProperty.Register("SpinStyle", typeof(global::DevExpress.Xpf.Editors.SpinStyle), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinUpCommandProperty = global::System.Windows.DependencyProperty.Register("SpinUpCommand", typeof(global::System.Windows.Input.ICommand), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinUpCommandParameterProperty = global::System.Windows.DependencyProperty.Register("SpinUpCommandParameter", typeof(object), typeof(SpinButtonInfo));
		public static readonly global::System.Windows.DependencyProperty SpinUpCommandTargetProperty = global::System.Windows.DependencyProperty.Register("SpinUpCommandTarget", typeof(global::System.Windows.IInputElement), typeof(SpinButtonInfo));
	}
	public partial class SpinEditPropertyProvider {
	}
	/// <summary>
	/// In the library the spin args say whether the spin went up or down. Here a handler cannot
	/// tell the direction.
	/// </summary>
	public delegate void SpinEventHandler(object sender, global::System.EventArgs e);
	public partial class SpinStyle {
	}
	public partial class TextEditStyleSettings : global::DevExpress.Xpf.Editors.BaseEditStyleSettings {
	}
	public partial class TrackBarEdit : global::DevExpress.Xpf.Editors.RangeBaseEdit {
		/// <summary>
		/// This property is typed object here and starts as null. The library's
		/// TrackBarEdit.IsMoveToPointEnabled is a bool.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty IsMoveToPointEnabledProperty = global::System.Windows.DependencyProperty.Register("IsMoveToPointEnabled", typeof(object), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty IsRangeProperty = global::System.Windows.DependencyProperty.Register("IsRange", typeof(global::System.Boolean), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty IsSnapToTickEnabledProperty = global::System.Windows.DependencyProperty.Register("IsSnapToTickEnabled", typeof(global::System.Boolean), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty IsZoomProperty = global::System.Windows.DependencyProperty.Register("IsZoom", typeof(global::System.Boolean), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty SelectionEndProperty = global::System.Windows.DependencyProperty.Register("SelectionEnd", typeof(global::System.Double), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty SelectionStartProperty = global::System.Windows.DependencyProperty.Register("SelectionStart", typeof(global::System.Double), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty StepsProperty = global::System.Windows.DependencyProperty.Register("Steps", typeof(global::System.Windows.Media.DoubleCollection), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty TickFrequencyProperty = global::System.Windows.DependencyProperty.Register("TickFrequency", typeof(global::System.Double), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty TickPlacementProperty = global::System.Windows.DependencyProperty.Register("TickPlacement", typeof(global::System.Windows.Controls.Primitives.TickPlacement), typeof(TrackBarEdit));
		public static readonly global::System.Windows.DependencyProperty TicksProperty = global::System.Windows.DependencyProperty.Register("Ticks", typeof(global::System.Windows.Media.DoubleCollection), typeof(TrackBarEdit));
	}
	public partial class TrackBarRangeStyleSettings : global::DevExpress.Xpf.Editors.TrackBarStyleSettings {
	}
	public partial class TrackBarStyleSettings : global::DevExpress.Xpf.Editors.BaseEditStyleSettings {
	}
	public partial class TrackBarZoomRangeStyleSettings : global::DevExpress.Xpf.Editors.TrackBarRangeStyleSettings {
	}
	public partial class TrackBarZoomStyleSettings : global::DevExpress.Xpf.Editors.TrackBarStyleSettings {
	}
	public partial class UICommandContainer : global::DevExpress.Xpf.Core.DXFrameworkElement {
		public static readonly global::System.Windows.DependencyProperty CaptionProperty = global::System.Windows.DependencyProperty.Register("Caption", typeof(object), typeof(UICommandContainer));
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(UICommandContainer));
		public static readonly global::System.Windows.DependencyProperty IdProperty = global::System.Windows.DependencyProperty.Register("Id", typeof(object), typeof(UICommandContainer));
		public static readonly global::System.Windows.DependencyProperty IsCancelProperty = global::System.Windows.DependencyProperty.Register("IsCancel", typeof(bool), typeof(UICommandContainer));
		public static readonly global::System.Windows.DependencyProperty IsDefaultProperty = global::System.Windows.DependencyProperty.Register("IsDefault", typeof(bool), typeof(UICommandContainer));
	}
	public partial class ValidationService : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsValidationContainerProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsValidationContainer", typeof(bool), typeof(ValidationService));
	}
	public partial class VerticalAnimationElement : global::DevExpress.Xpf.Editors.AnimationElementBase {
	}
	public delegate void ViewChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class WinLossSparklineStyleSettings : global::DevExpress.Xpf.Editors.Settings.SparklineStyleSettings {
		public static readonly global::System.Windows.DependencyProperty BarDistanceProperty = global::System.Windows.DependencyProperty.Register("BarDistance", typeof(int), typeof(WinLossSparklineStyleSettings));
	}
}
namespace DevExpress.Xpf.Editors.Controls {
	public partial class ContentControlSelector : global::System.Windows.Controls.ContentControl {
	}
	public partial class DXSeparator : global::System.Windows.Controls.Separator {
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(DXSeparator));
	}
	public partial class TrackBarEditThumbContentControl : global::DevExpress.Xpf.Core.Native.MultiContentControl {
		public static readonly global::System.Windows.DependencyProperty IsDraggingProperty = global::System.Windows.DependencyProperty.Register("IsDragging", typeof(global::System.Boolean), typeof(TrackBarEditThumbContentControl));
	}
}
namespace DevExpress.Xpf.Editors.Data {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Data.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.DateNavigator {
	public partial class DateNavigatorStyleSettings : global::DevExpress.Xpf.Editors.DateNavigator.DateNavigatorStyleSettingsBase {
	}
	public partial class DateNavigatorStyleSettingsBase : global::System.Windows.FrameworkContentElement {
	}
}
namespace DevExpress.Xpf.Editors.ExpressionEditor {
	public partial class ExpressionEditorControl : global::System.Windows.Controls.Control {
	}
}
namespace DevExpress.Xpf.Editors.Filtering {
	public partial class AdditionalOperandsItemsControl : global::System.Windows.Controls.ItemsControl {
	}
	/// <summary>
	/// This enum declares no members here, so only the zero value exists. The library's
	/// AllowedGroupFilters names the group operators a filter may offer.
	/// </summary>
	public enum AllowedGroupFilters { }
	public partial class ClauseNode {
	}
	public partial class FieldInOperationButtonControl : global::DevExpress.Xpf.Core.XPFContentControl {
		public static readonly global::System.Windows.DependencyProperty ColumnCaptionProperty = global::System.Windows.DependencyProperty.Register("ColumnCaption", typeof(object), typeof(FieldInOperationButtonControl));
		public static readonly global::System.Windows.DependencyProperty NodeProperty = global::System.Windows.DependencyProperty.Register("Node", typeof(global::DevExpress.Xpf.Editors.Filtering.ClauseNode), typeof(FieldInOperationButtonControl));
		public static readonly global::System.Windows.DependencyProperty OperatorPropertyNameProperty = global::System.Windows.DependencyProperty.Register("OperatorPropertyName", typeof(string), typeof(FieldInOperationButtonControl));
	}
	public partial class FilterColumn {
	}
	public partial class FilterControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AllowedGroupFiltersProperty = global::System.Windows.DependencyProperty.Register("AllowedGroupFilters", typeof(global::DevExpress.Xpf.Editors.Filtering.AllowedGroupFilters), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty BooleanValueTemplateProperty = global::System.Windows.DependencyProperty.Register("BooleanValueTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty DefaultColumnProperty = global::System.Windows.DependencyProperty.Register("DefaultColumn", typeof(global::DevExpress.Xpf.Editors.Filtering.FilterColumn), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty EmptyStringTemplateProperty = global::System.Windows.DependencyProperty.Register("EmptyStringTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty EmptyValueTemplateProperty = global::System.Windows.DependencyProperty.Register("EmptyValueTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty RootNodeProperty = global::System.Windows.DependencyProperty.Register("RootNode", typeof(object), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ShowDateTimeOperatorsProperty = global::System.Windows.DependencyProperty.Register("ShowDateTimeOperators", typeof(bool), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ShowGroupCommandsIconProperty = global::System.Windows.DependencyProperty.Register("ShowGroupCommandsIcon", typeof(bool), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ShowOperandTypeIconProperty = global::System.Windows.DependencyProperty.Register("ShowOperandTypeIcon", typeof(bool), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ShowToolTipsProperty = global::System.Windows.DependencyProperty.Register("ShowToolTips", typeof(bool), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty SourceControlProperty = global::System.Windows.DependencyProperty.Register("SourceControl", typeof(object), typeof(FilterControl));
		public static readonly global::System.Windows.DependencyProperty ValueTemplateProperty = global::System.Windows.DependencyProperty.Register("ValueTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControl));
		public static readonly global::System.Windows.RoutedEvent BeforeShowValueEditorEvent = global::System.Windows.EventManager.RegisterRoutedEvent("BeforeShowValueEditor", global::System.Windows.RoutingStrategy.Bubble, typeof(global::DevExpress.Xpf.Editors.Filtering.ShowValueEditorEventHandler), typeof(FilterControl));
	}
	public partial class FilterControlBarManager {
	}
	public partial class FilterControlClauseNode : global::DevExpress.Xpf.Editors.Filtering.FilterControlNodeBase {
		public static readonly global::System.Windows.DependencyProperty SecondOperandsCountProperty = global::System.Windows.DependencyProperty.Register("SecondOperandsCount", typeof(global::DevExpress.Xpf.Editors.Filtering.OperandsCount), typeof(FilterControlClauseNode));
		public static readonly global::System.Windows.DependencyProperty SecondOperandsLocalDateTimeTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondOperandsLocalDateTimeTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControlClauseNode));
		public static readonly global::System.Windows.DependencyProperty SecondOperandsOneTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondOperandsOneTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControlClauseNode));
		public static readonly global::System.Windows.DependencyProperty SecondOperandsSeveralTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondOperandsSeveralTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControlClauseNode));
		public static readonly global::System.Windows.DependencyProperty SecondOperandsTwoTemplateProperty = global::System.Windows.DependencyProperty.Register("SecondOperandsTwoTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(FilterControlClauseNode));
	}
	public partial class FilterControlEditor : global::System.Windows.Controls.ContentControl {
		/// <summary>
		/// EditMode is an empty class in this stub, so this property and the EditMode-typed
		/// properties on BrushPicker and ColorPicker default to null. In the library EditMode is an
		/// enum that tells standalone editors from in-place ones.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty EditModeProperty = global::System.Windows.DependencyProperty.Register("EditMode", typeof(global::DevExpress.Xpf.Editors.EditMode), typeof(FilterControlEditor));
		public static readonly global::System.Windows.DependencyProperty FieldInValueProperty = global::System.Windows.DependencyProperty.Register("FieldInValue", typeof(bool), typeof(FilterControlEditor));
		public static readonly global::System.Windows.DependencyProperty IndexProperty = global::System.Windows.DependencyProperty.Register("Index", typeof(int), typeof(FilterControlEditor));
		public static readonly global::System.Windows.DependencyProperty NodeProperty = global::System.Windows.DependencyProperty.Register("Node", typeof(global::DevExpress.Xpf.Editors.Filtering.ClauseNode), typeof(FilterControlEditor));
		public static readonly global::System.Windows.DependencyProperty OperatorProperty = global::System.Windows.DependencyProperty.Register("Operator", typeof(object), typeof(FilterControlEditor));
	}
	public partial class FilterControlGroupNode : global::DevExpress.Xpf.Editors.Filtering.FilterControlNodeBase {
	}
	public partial class FilterControlNodeBase : global::System.Windows.Controls.Control {
	}
	public partial class FilterPanelCaptionControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class FilterPanelControlBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ActiveFilterInfoProperty = global::System.Windows.DependencyProperty.Register("ActiveFilterInfo", typeof(global::DevExpress.Xpf.Core.CriteriaOperatorInfo), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowFilterEditorProperty = global::System.Windows.DependencyProperty.Register("AllowFilterEditor", typeof(bool), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty AllowMRUFilterListProperty = global::System.Windows.DependencyProperty.Register("AllowMRUFilterList", typeof(bool), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty ClearFilterCommandProperty = global::System.Windows.DependencyProperty.Register("ClearFilterCommand", typeof(global::System.Windows.Input.ICommand), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty FilterPanelContentProperty = global::System.Windows.DependencyProperty.Register("FilterPanelContent", typeof(object), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty IsCanEnableFilterProperty = global::System.Windows.DependencyProperty.Register("IsCanEnableFilter", typeof(bool), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty IsFilterEnabledProperty = global::System.Windows.DependencyProperty.Register("IsFilterEnabled", typeof(bool), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty MRUFiltersProperty = global::System.Windows.DependencyProperty.Register("MRUFilters", typeof(object), typeof(FilterPanelControlBase));
		public static readonly global::System.Windows.DependencyProperty ShowFilterEditorCommandProperty = global::System.Windows.DependencyProperty.Register("ShowFilterEditorCommand", typeof(global::System.Windows.Input.ICommand), typeof(FilterPanelControlBase));
	}
	public partial class IFilteredComponent {
	}
	public partial class InplaceFilterEditor : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsEditorFocusedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsEditorFocused", typeof(bool), typeof(InplaceFilterEditor));
	}
	public partial class OperandsCount {
	}
	public partial class PropertyInfoCollection {
	}
	public partial class PropertyNameCollection {
	}
	public delegate void ShowValueEditorEventHandler(object sender, global::System.EventArgs e);
}
namespace DevExpress.Xpf.Editors.Flyout {
	public partial class FlyoutContainerControl : global::System.Windows.Controls.ContentControl {
	}
}
namespace DevExpress.Xpf.Editors.Flyout.Native {
	public partial class FlyoutBase : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AllowMoveAnimationProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowMoveAnimation", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty AllowOutOfScreenProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowOutOfScreen", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty AlwaysOnTopProperty = global::System.Windows.DependencyProperty.RegisterAttached("AlwaysOnTop", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty AnimationDurationProperty = global::System.Windows.DependencyProperty.RegisterAttached("AnimationDuration", typeof(object), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty CloseOnInactiveWindowMouseLeaveProperty = global::System.Windows.DependencyProperty.RegisterAttached("CloseOnInactiveWindowMouseLeave", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty ContainerStyleProperty = global::System.Windows.DependencyProperty.RegisterAttached("ContainerStyle", typeof(global::System.Windows.Style), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty FlyoutProperty = global::System.Windows.DependencyProperty.RegisterAttached("Flyout", typeof(global::DevExpress.Xpf.Editors.Flyout.Native.FlyoutBase), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty HorizontalOffsetProperty = global::System.Windows.DependencyProperty.RegisterAttached("HorizontalOffset", typeof(double), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty IsOpenProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsOpen", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty OpenOnHoverProperty = global::System.Windows.DependencyProperty.RegisterAttached("OpenOnHover", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty PlacementTargetProperty = global::System.Windows.DependencyProperty.RegisterAttached("PlacementTarget", typeof(global::System.Windows.UIElement), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty SettingsProperty = global::System.Windows.DependencyProperty.RegisterAttached("Settings", typeof(global::DevExpress.Xpf.Editors.Flyout.Native.FlyoutSettingsBase), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty StaysOpenProperty = global::System.Windows.DependencyProperty.RegisterAttached("StaysOpen", typeof(bool), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty TargetBoundsProperty = global::System.Windows.DependencyProperty.RegisterAttached("TargetBounds", typeof(global::System.Windows.Rect), typeof(FlyoutBase));
		public static readonly global::System.Windows.DependencyProperty VerticalOffsetProperty = global::System.Windows.DependencyProperty.RegisterAttached("VerticalOffset", typeof(double), typeof(FlyoutBase));
	}
	public partial class FlyoutSettingsBase {
	}
}
namespace DevExpress.Xpf.Editors.Flyout.Native.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Flyout.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Helpers {
	public partial class ChildMinWidthPanel : global::System.Windows.Controls.Decorator {
		public static readonly global::System.Windows.DependencyProperty ChildMinWidthProperty = global::System.Windows.DependencyProperty.Register("ChildMinWidth", typeof(double), typeof(ChildMinWidthPanel));
	}
	public partial class ControlHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsFocusedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsFocused", typeof(bool), typeof(ControlHelper));
		public static readonly global::System.Windows.DependencyProperty ShowFocusedStateProperty = global::System.Windows.DependencyProperty.RegisterAttached("ShowFocusedState", typeof(bool), typeof(ControlHelper));
	}
	public partial class EditorMarginCorrector : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty CorrectorProperty = global::System.Windows.DependencyProperty.RegisterAttached("Corrector", typeof(global::DevExpress.Xpf.Editors.Helpers.EditorMarginCorrector), typeof(EditorMarginCorrector));
	}
	public partial class EditorMarginHelper : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty MarginProperty = global::System.Windows.DependencyProperty.RegisterAttached("Margin", typeof(string), typeof(EditorMarginHelper));
	}
	public partial class IHighligterAppearance {
	}
	public partial class MVVMFocusBehavior : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsFocusedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsFocused", typeof(bool), typeof(MVVMFocusBehavior));
	}
	public partial class TextBlockInfo {
	}
	public partial class TextBlockService : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty AllowIsTextTrimmedProperty = global::System.Windows.DependencyProperty.RegisterAttached("AllowIsTextTrimmed", typeof(bool), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty EnableTextHighlightingProperty = global::System.Windows.DependencyProperty.RegisterAttached("EnableTextHighlighting", typeof(bool), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty HighlightTextProperty = global::System.Windows.DependencyProperty.RegisterAttached("HighlightText", typeof(string), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty HighlightTextAppearanceProperty = global::System.Windows.DependencyProperty.RegisterAttached("HighlightTextAppearance", typeof(global::DevExpress.Xpf.Editors.Helpers.IHighligterAppearance), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty HighlightedTextCriteriaProperty = global::System.Windows.DependencyProperty.RegisterAttached("HighlightedTextCriteria", typeof(global::DevExpress.Xpf.Editors.HighlightedTextCriteria), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty ListenForegroundChangesProperty = global::System.Windows.DependencyProperty.RegisterAttached("ListenForegroundChanges", typeof(bool), typeof(TextBlockService));
		public static readonly global::System.Windows.DependencyProperty TextInfoProperty = global::System.Windows.DependencyProperty.RegisterAttached("TextInfo", typeof(global::DevExpress.Xpf.Editors.Helpers.TextBlockInfo), typeof(TextBlockService));
		public static readonly global::System.Windows.RoutedEvent HighlightTextChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("HighlightTextChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TextBlockService));
		public static readonly global::System.Windows.RoutedEvent IsTextTrimmedChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("IsTextTrimmedChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(TextBlockService));
	}
}
namespace DevExpress.Xpf.Editors.Internal {
	public partial class BrushPicker : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(object), typeof(BrushPicker));
		public static readonly global::System.Windows.DependencyProperty BrushTypeProperty = global::System.Windows.DependencyProperty.Register("BrushType", typeof(global::DevExpress.Xpf.Editors.BrushType), typeof(BrushPicker));
		public static readonly global::System.Windows.DependencyProperty EditModeProperty = global::System.Windows.DependencyProperty.Register("EditMode", typeof(global::DevExpress.Xpf.Editors.EditMode), typeof(BrushPicker));
	}
	public partial class ColorBase {
	}
	public partial class ColorGalleryItem : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty ColorProperty = global::System.Windows.DependencyProperty.RegisterAttached("Color", typeof(global::System.Windows.Media.Color), typeof(ColorGalleryItem));
		public static readonly global::System.Windows.DependencyProperty HideBorderSideProperty = global::System.Windows.DependencyProperty.RegisterAttached("HideBorderSide", typeof(global::DevExpress.Xpf.Bars.HideBorderSide), typeof(ColorGalleryItem));
	}
	public partial class ColorPicker : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ActualShowEditorsProperty = global::System.Windows.DependencyProperty.Register("ActualShowEditors", typeof(bool), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ActualXYThumbXOffsetProperty = global::System.Windows.DependencyProperty.Register("ActualXYThumbXOffset", typeof(double), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ActualXYThumbYOffsetProperty = global::System.Windows.DependencyProperty.Register("ActualXYThumbYOffset", typeof(double), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ActualZThumbOffsetProperty = global::System.Windows.DependencyProperty.Register("ActualZThumbOffset", typeof(double), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ColorProperty = global::System.Windows.DependencyProperty.Register("Color", typeof(global::System.Windows.Media.Color), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ColorModeProperty = global::System.Windows.DependencyProperty.Register("ColorMode", typeof(global::DevExpress.Xpf.Editors.Internal.ColorPickerColorMode), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ColorViewModelProperty = global::System.Windows.DependencyProperty.Register("ColorViewModel", typeof(global::DevExpress.Xpf.Editors.Internal.ColorBase), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty DefaultColorProperty = global::System.Windows.DependencyProperty.Register("DefaultColor", typeof(global::System.Windows.Media.Color), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty EditModeProperty = global::System.Windows.DependencyProperty.Register("EditMode", typeof(global::DevExpress.Xpf.Editors.EditMode), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty HSBColorProperty = global::System.Windows.DependencyProperty.Register("HSBColor", typeof(global::DevExpress.Xpf.Editors.Internal.HSBColor), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ShowDefaultColorProperty = global::System.Windows.DependencyProperty.Register("ShowDefaultColor", typeof(bool), typeof(ColorPicker));
		public static readonly global::System.Windows.DependencyProperty ShowEditorsProperty = global::System.Windows.DependencyProperty.Register("ShowEditors", typeof(bool), typeof(ColorPicker));
		public static readonly global::System.Windows.RoutedEvent ColorChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ColorChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(ColorPicker));
	}
	public partial class ColorPickerColorMode {
	}
	public partial class ColorPickerDataContentPresenter {
	}
	public partial class EditItemContentPresenter : global::System.Windows.Controls.ContentPresenter {
		public static readonly global::System.Windows.DependencyProperty VerticalContentAlignmentProperty = global::System.Windows.DependencyProperty.Register("VerticalContentAlignment", typeof(object), typeof(EditItemContentPresenter));
	}
	public partial class EmptySizePanel : global::System.Windows.Controls.Grid {
	}
	public partial class GradientBrushType {
	}
	public partial class GradientMultiSlider : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty BrushProperty = global::System.Windows.DependencyProperty.Register("Brush", typeof(global::System.Windows.Media.GradientBrush), typeof(GradientMultiSlider));
		public static readonly global::System.Windows.DependencyProperty BrushTypeProperty = global::System.Windows.DependencyProperty.Register("BrushType", typeof(global::DevExpress.Xpf.Editors.Internal.GradientBrushType), typeof(GradientMultiSlider));
		public static readonly global::System.Windows.DependencyProperty SelectedThumbProperty = global::System.Windows.DependencyProperty.Register("SelectedThumb", typeof(global::DevExpress.Xpf.Editors.Internal.GradientMultiSliderThumb), typeof(GradientMultiSlider));
		public static readonly global::System.Windows.DependencyProperty SelectedThumbColorProperty = global::System.Windows.DependencyProperty.Register("SelectedThumbColor", typeof(global::System.Windows.Media.Color), typeof(GradientMultiSlider));
		public static readonly global::System.Windows.DependencyProperty ThumbsProperty = global::System.Windows.DependencyProperty.Register("Thumbs", typeof(object), typeof(GradientMultiSlider));
	}
	public partial class GradientMultiSliderThumb : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty ActualOffsetProperty = global::System.Windows.DependencyProperty.Register("ActualOffset", typeof(double), typeof(GradientMultiSliderThumb));
		public static readonly global::System.Windows.DependencyProperty ColorProperty = global::System.Windows.DependencyProperty.Register("Color", typeof(global::System.Windows.Media.Color), typeof(GradientMultiSliderThumb));
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(GradientMultiSliderThumb));
		public static readonly global::System.Windows.DependencyProperty OffsetProperty = global::System.Windows.DependencyProperty.Register("Offset", typeof(double), typeof(GradientMultiSliderThumb));
		public static readonly global::System.Windows.RoutedEvent ThumbColorChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ThumbColorChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GradientMultiSliderThumb));
		public static readonly global::System.Windows.RoutedEvent ThumbPositionChangedEvent = global::System.Windows.EventManager.RegisterRoutedEvent("ThumbPositionChanged", global::System.Windows.RoutingStrategy.Bubble, typeof(global::System.Windows.RoutedEventHandler), typeof(GradientMultiSliderThumb));
	}
	public partial class GradientMultiSliderThumbSelector : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty SelectedThumbProperty = global::System.Windows.DependencyProperty.Register("SelectedThumb", typeof(global::DevExpress.Xpf.Editors.Internal.GradientMultiSliderThumb), typeof(GradientMultiSliderThumbSelector));
		public static readonly global::System.Windows.DependencyProperty SelectedThumbColorProperty = global::System.Windows.DependencyProperty.Register("SelectedThumbColor", typeof(global::System.Windows.Media.Color), typeof(GradientMultiSliderThumbSelector));
	}
	public partial class HSBColor {
	}
	public partial class ImagePresenter : global::System.Windows.Controls.Control {
	}
	public partial class RangeEditScrollerStyleSettings : global::DevExpress.Xpf.Editors.Internal.TrackBarScrollableRangeStyleSettings {
	}
	public partial class TrackBarScrollableRangeStyleSettings : global::DevExpress.Xpf.Editors.TrackBarStyleSettings {
	}
	public partial class TransparentBrushRectangle : global::System.Windows.Controls.ContentControl {
		public static readonly global::System.Windows.DependencyProperty BlockHeightProperty = global::System.Windows.DependencyProperty.Register("BlockHeight", typeof(double), typeof(TransparentBrushRectangle));
		public static readonly global::System.Windows.DependencyProperty BlockWidthProperty = global::System.Windows.DependencyProperty.Register("BlockWidth", typeof(double), typeof(TransparentBrushRectangle));
		public static readonly global::System.Windows.DependencyProperty DarkColorProperty = global::System.Windows.DependencyProperty.Register("DarkColor", typeof(global::System.Windows.Media.Color), typeof(TransparentBrushRectangle));
		public static readonly global::System.Windows.DependencyProperty LightColorProperty = global::System.Windows.DependencyProperty.Register("LightColor", typeof(global::System.Windows.Media.Color), typeof(TransparentBrushRectangle));
	}
}
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Mask.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Native {
	public partial class TestBorder : global::System.Windows.Controls.Border {
	}
	public partial class TestInplaceContainer : global::System.Windows.Controls.UserControl {
	}
	public partial class TestInplaceEditor : global::System.Windows.DependencyObject {
		public static readonly global::System.Windows.DependencyProperty IsEditorFocusedProperty = global::System.Windows.DependencyProperty.RegisterAttached("IsEditorFocused", typeof(bool), typeof(TestInplaceEditor));
	}
}
namespace DevExpress.Xpf.Editors.Popups {
	public partial class EditorListBox : global::System.Windows.Controls.ListBox {
		public static readonly global::System.Windows.DependencyProperty AllowItemHighlightingProperty = global::System.Windows.DependencyProperty.Register("AllowItemHighlighting", typeof(bool), typeof(EditorListBox));
		public static readonly global::System.Windows.DependencyProperty ScrollUnit2Property = global::System.Windows.DependencyProperty.Register("ScrollUnit2", typeof(global::DevExpress.Xpf.Editors.ScrollUnit), typeof(EditorListBox));
	}
	public partial class PopupContentControl : global::System.Windows.Controls.ContentControl {
	}
	public partial class PopupListBox : global::DevExpress.Xpf.Editors.Popups.EditorListBox {
	}
	public partial class SelectionViewModel : global::System.Windows.FrameworkElement {
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(SelectionViewModel));
		public static readonly global::System.Windows.DependencyProperty SelectAllProperty = global::System.Windows.DependencyProperty.Register("SelectAll", typeof(object), typeof(SelectionViewModel));
	}
}
namespace DevExpress.Xpf.Editors.Popups.Calendar {
	public partial class CalendarCellButton : global::System.Windows.Controls.Button {
	}
}
namespace DevExpress.Xpf.Editors.Primitives {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.RangeControl {
	public partial class CalendarClient : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty AllowGroupingProperty = global::System.Windows.DependencyProperty.Register("AllowGrouping", typeof(bool), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty CustomGroupIntervalFactoryProperty = global::System.Windows.DependencyProperty.Register("CustomGroupIntervalFactory", typeof(global::DevExpress.Xpf.Editors.RangeControl.IntervalFactory), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty CustomItemIntervalFactoryProperty = global::System.Windows.DependencyProperty.Register("CustomItemIntervalFactory", typeof(global::DevExpress.Xpf.Editors.RangeControl.IntervalFactory), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty EndProperty = global::System.Windows.DependencyProperty.Register("End", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty GroupIntervalFactoryProperty = global::System.Windows.DependencyProperty.Register("GroupIntervalFactory", typeof(global::DevExpress.Xpf.Editors.RangeControl.IntervalFactory), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty GroupItemStyleProperty = global::System.Windows.DependencyProperty.Register("GroupItemStyle", typeof(global::System.Windows.Style), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty GroupingHeightProperty = global::System.Windows.DependencyProperty.Register("GroupingHeight", typeof(double), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty IntervalFactoriesProperty = global::System.Windows.DependencyProperty.Register("IntervalFactories", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty ItemIntervalFactoryProperty = global::System.Windows.DependencyProperty.Register("ItemIntervalFactory", typeof(global::DevExpress.Xpf.Editors.RangeControl.IntervalFactory), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty ItemStyleProperty = global::System.Windows.DependencyProperty.Register("ItemStyle", typeof(global::System.Windows.Style), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty SelectionEndProperty = global::System.Windows.DependencyProperty.Register("SelectionEnd", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty SelectionStartProperty = global::System.Windows.DependencyProperty.Register("SelectionStart", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty StartProperty = global::System.Windows.DependencyProperty.Register("Start", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty VisibleEndProperty = global::System.Windows.DependencyProperty.Register("VisibleEnd", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty VisibleStartProperty = global::System.Windows.DependencyProperty.Register("VisibleStart", typeof(object), typeof(CalendarClient));
		public static readonly global::System.Windows.DependencyProperty ZoomOutSelectionMarkerTemplateProperty = global::System.Windows.DependencyProperty.Register("ZoomOutSelectionMarkerTemplate", typeof(global::System.Windows.DataTemplate), typeof(CalendarClient));
	}
	public partial class CalendarGroupItem : global::DevExpress.Xpf.Editors.RangeControl.CalendarItemBase {
	}
	public partial class CalendarItem : global::DevExpress.Xpf.Editors.RangeControl.CalendarItemBase {
		public static readonly global::System.Windows.DependencyProperty IsSelectedProperty = global::System.Windows.DependencyProperty.Register("IsSelected", typeof(bool), typeof(CalendarItem));
	}
	public partial class CalendarItemBase : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty TextProperty = global::System.Windows.DependencyProperty.Register("Text", typeof(string), typeof(CalendarItemBase));
	}
	public partial class IntervalFactory {
	}
}
namespace DevExpress.Xpf.Editors.RangeControl.Internal {
	public partial class CalendarClientPanel : global::System.Windows.Controls.Panel {
	}
	public partial class RangeBar : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty SelectionBrushProperty = global::System.Windows.DependencyProperty.Register("SelectionBrush", typeof(object), typeof(RangeBar));
	}
}
namespace DevExpress.Xpf.Editors.Settings {
	public partial class BaseEditStyleSettings {
	}
	public abstract partial class BrushEditSettingsBase : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
	}
	public partial class ButtonEditSettings : global::DevExpress.Xpf.Editors.Settings.TextEditSettings {
		/// <summary>
		/// ButtonEditSettings and every settings class below it (popup, calc, look-up, combo, font,
		/// memo, popup brush, spin) inherit CreateEditor from TextEditSettings here. Each of them
		/// therefore creates a plain TextEdit, with only DisplayFormat copied into it. In the
		/// library each settings class creates its own editor type and passes its properties, such
		/// as those registered below, on to that editor.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowDefaultButtonProperty = global::System.Windows.DependencyProperty.Register("AllowDefaultButton", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty ButtonTemplateProperty = global::System.Windows.DependencyProperty.Register("ButtonTemplate", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty ButtonTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ButtonTemplateSelector", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty ButtonsSourceProperty = global::System.Windows.DependencyProperty.Register("ButtonsSource", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsTextEditableProperty = global::System.Windows.DependencyProperty.Register("IsTextEditable", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty NullValueButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("NullValueButtonPlacement", typeof(object), typeof(ButtonEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowTextProperty = global::System.Windows.DependencyProperty.Register("ShowText", typeof(bool), typeof(ButtonEditSettings));
	}
	public partial class CalcEditSettings : global::DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings {
		public static readonly global::System.Windows.DependencyProperty IsPopupAutoWidthProperty = global::System.Windows.DependencyProperty.Register("IsPopupAutoWidth", typeof(bool), typeof(CalcEditSettings));
		public static readonly global::System.Windows.DependencyProperty PrecisionProperty = global::System.Windows.DependencyProperty.Register("Precision", typeof(int), typeof(CalcEditSettings));
	}
	public abstract partial class CheckEditSettings : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
		/// <summary>
		/// CheckEditSettings is abstract here and has no CreateEditor, so it cannot be
		/// instantiated. The library's CheckEditSettings is concrete and creates a check editor.
		/// ClickMode is typed object here, while the library types it as
		/// System.Windows.Controls.ClickMode.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ClickModeProperty = global::System.Windows.DependencyProperty.Register("ClickMode", typeof(object), typeof(CheckEditSettings));
		public static readonly global::System.Windows.DependencyProperty ContentProperty = global::System.Windows.DependencyProperty.Register("Content", typeof(object), typeof(CheckEditSettings));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateProperty = global::System.Windows.DependencyProperty.Register("ContentTemplate", typeof(object), typeof(CheckEditSettings));
		public static readonly global::System.Windows.DependencyProperty ContentTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ContentTemplateSelector", typeof(object), typeof(CheckEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsThreeStateProperty = global::System.Windows.DependencyProperty.Register("IsThreeState", typeof(bool), typeof(CheckEditSettings));
	}
	public partial class ComboBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.LookUpEditSettingsBase {
	}
	public partial class FontEditSettings : global::DevExpress.Xpf.Editors.Settings.ComboBoxEditSettings {
		public static readonly global::System.Windows.DependencyProperty AllowConfirmFontUseDialogProperty = global::System.Windows.DependencyProperty.Register("AllowConfirmFontUseDialog", typeof(bool), typeof(FontEditSettings));
	}
	public abstract partial class ListBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
		/// <summary>
		/// ListBoxEditSettings is abstract in this stub and cannot be created. The library's class
		/// is concrete. SelectionMode below is typed object, while the library uses a
		/// selection-mode enum.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowCollectionViewProperty = global::System.Windows.DependencyProperty.Register("AllowCollectionView", typeof(bool), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty AllowLiveDataShapingProperty = global::System.Windows.DependencyProperty.Register("AllowLiveDataShaping", typeof(bool), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty AllowRejectUnknownValuesProperty = global::System.Windows.DependencyProperty.Register("AllowRejectUnknownValues", typeof(bool), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty DisplayMemberProperty = global::System.Windows.DependencyProperty.Register("DisplayMember", typeof(string), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsSynchronizedWithCurrentItemProperty = global::System.Windows.DependencyProperty.Register("IsSynchronizedWithCurrentItem", typeof(bool), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty ItemsPanelProperty = global::System.Windows.DependencyProperty.Register("ItemsPanel", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty SelectItemWithNullValueProperty = global::System.Windows.DependencyProperty.Register("SelectItemWithNullValue", typeof(bool), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty SelectionModeProperty = global::System.Windows.DependencyProperty.Register("SelectionMode", typeof(object), typeof(ListBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty ValueMemberProperty = global::System.Windows.DependencyProperty.Register("ValueMember", typeof(string), typeof(ListBoxEditSettings));
	}
	public partial class LookUpEditSettingsBase : global::DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings {
		public static readonly global::System.Windows.DependencyProperty AddNewButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("AddNewButtonPlacement", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty AllowCollectionViewProperty = global::System.Windows.DependencyProperty.Register("AllowCollectionView", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty AllowItemHighlightingProperty = global::System.Windows.DependencyProperty.Register("AllowItemHighlighting", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty AllowLiveDataShapingProperty = global::System.Windows.DependencyProperty.Register("AllowLiveDataShaping", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty AllowRejectUnknownValuesProperty = global::System.Windows.DependencyProperty.Register("AllowRejectUnknownValues", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ApplyItemTemplateToSelectedItemProperty = global::System.Windows.DependencyProperty.Register("ApplyItemTemplateToSelectedItem", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty AutoCompleteProperty = global::System.Windows.DependencyProperty.Register("AutoComplete", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty DisplayMemberProperty = global::System.Windows.DependencyProperty.Register("DisplayMember", typeof(string), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty FilterConditionProperty = global::System.Windows.DependencyProperty.Register("FilterCondition", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty FilterCriteriaProperty = global::System.Windows.DependencyProperty.Register("FilterCriteria", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty FindButtonPlacementProperty = global::System.Windows.DependencyProperty.Register("FindButtonPlacement", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty FindModeProperty = global::System.Windows.DependencyProperty.Register("FindMode", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ImmediatePopupProperty = global::System.Windows.DependencyProperty.Register("ImmediatePopup", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty IncrementalFilteringProperty = global::System.Windows.DependencyProperty.Register("IncrementalFiltering", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty IsCaseSensitiveFilterProperty = global::System.Windows.DependencyProperty.Register("IsCaseSensitiveFilter", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty IsCaseSensitiveSearchProperty = global::System.Windows.DependencyProperty.Register("IsCaseSensitiveSearch", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty IsSynchronizedWithCurrentItemProperty = global::System.Windows.DependencyProperty.Register("IsSynchronizedWithCurrentItem", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateProperty = global::System.Windows.DependencyProperty.Register("ItemTemplate", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ItemTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ItemTemplateSelector", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ItemsPanelProperty = global::System.Windows.DependencyProperty.Register("ItemsPanel", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ItemsSourceProperty = global::System.Windows.DependencyProperty.Register("ItemsSource", typeof(object), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty SelectItemWithNullValueProperty = global::System.Windows.DependencyProperty.Register("SelectItemWithNullValue", typeof(bool), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty SeparatorStringProperty = global::System.Windows.DependencyProperty.Register("SeparatorString", typeof(string), typeof(LookUpEditSettingsBase));
		public static readonly global::System.Windows.DependencyProperty ValueMemberProperty = global::System.Windows.DependencyProperty.Register("ValueMember", typeof(string), typeof(LookUpEditSettingsBase));
	}
	public partial class MemoEditSettings : global::DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings {
		public static readonly global::System.Windows.DependencyProperty MemoAcceptsReturnProperty = global::System.Windows.DependencyProperty.Register("MemoAcceptsReturn", typeof(bool), typeof(MemoEditSettings));
		public static readonly global::System.Windows.DependencyProperty MemoAcceptsTabProperty = global::System.Windows.DependencyProperty.Register("MemoAcceptsTab", typeof(bool), typeof(MemoEditSettings));
		/// <summary>
		/// The scroll-bar visibility and text-wrapping properties are typed object here and start
		/// as null. In the library they use ScrollBarVisibility and TextWrapping.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MemoHorizontalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("MemoHorizontalScrollBarVisibility", typeof(object), typeof(MemoEditSettings));
		public static readonly global::System.Windows.DependencyProperty MemoTextWrappingProperty = global::System.Windows.DependencyProperty.Register("MemoTextWrapping", typeof(object), typeof(MemoEditSettings));
		public static readonly global::System.Windows.DependencyProperty MemoVerticalScrollBarVisibilityProperty = global::System.Windows.DependencyProperty.Register("MemoVerticalScrollBarVisibility", typeof(object), typeof(MemoEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowIconProperty = global::System.Windows.DependencyProperty.Register("ShowIcon", typeof(bool), typeof(MemoEditSettings));
	}
	public abstract partial class PasswordBoxEditSettings : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
		/// <summary>
		/// PasswordBoxEditSettings is abstract here and cannot be created, unlike the library's
		/// concrete class, which creates a password editor.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty MaxLengthProperty = global::System.Windows.DependencyProperty.Register("MaxLength", typeof(int), typeof(PasswordBoxEditSettings));
		public static readonly global::System.Windows.DependencyProperty PasswordCharProperty = global::System.Windows.DependencyProperty.Register("PasswordChar", typeof(char), typeof(PasswordBoxEditSettings));
	}
	public partial class PopupBaseEditSettings : global::DevExpress.Xpf.Editors.Settings.ButtonEditSettings {
		public static readonly global::System.Windows.DependencyProperty IsSharedPopupSizeProperty = global::System.Windows.DependencyProperty.Register("IsSharedPopupSize", typeof(bool), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupBottomAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupBottomAreaTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupContentTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupContentTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupFooterButtonsProperty = global::System.Windows.DependencyProperty.Register("PopupFooterButtons", typeof(object), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupHeightProperty = global::System.Windows.DependencyProperty.Register("PopupHeight", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupMaxHeightProperty = global::System.Windows.DependencyProperty.Register("PopupMaxHeight", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupMaxWidthProperty = global::System.Windows.DependencyProperty.Register("PopupMaxWidth", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupMinHeightProperty = global::System.Windows.DependencyProperty.Register("PopupMinHeight", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupMinWidthProperty = global::System.Windows.DependencyProperty.Register("PopupMinWidth", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupTopAreaTemplateProperty = global::System.Windows.DependencyProperty.Register("PopupTopAreaTemplate", typeof(global::System.Windows.Controls.ControlTemplate), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty PopupWidthProperty = global::System.Windows.DependencyProperty.Register("PopupWidth", typeof(double), typeof(PopupBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty ShowSizeGripProperty = global::System.Windows.DependencyProperty.Register("ShowSizeGrip", typeof(object), typeof(PopupBaseEditSettings));
	}
	public partial class PopupBrushEditSettingsBase : global::DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings {
		public static readonly global::System.Windows.DependencyProperty AllowEditBrushTypeProperty = global::System.Windows.DependencyProperty.Register("AllowEditBrushType", typeof(bool), typeof(PopupBrushEditSettingsBase));
	}
	public abstract partial class ProgressBarEditSettings : global::DevExpress.Xpf.Editors.Settings.RangeBaseEditSettings {
	}
	public abstract partial class RangeBaseEditSettings : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
		/// <summary>
		/// RangeBaseEditSettings is abstract here, and so are its two subclasses in this stub,
		/// ProgressBarEditSettings and TrackBarEditSettings. None of them can be created, whereas
		/// the library's progress bar and track bar settings are concrete. Orientation below is
		/// typed object rather than Orientation.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty LargeStepProperty = global::System.Windows.DependencyProperty.Register("LargeStep", typeof(double), typeof(RangeBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaximumProperty = global::System.Windows.DependencyProperty.Register("Maximum", typeof(double), typeof(RangeBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty MinimumProperty = global::System.Windows.DependencyProperty.Register("Minimum", typeof(double), typeof(RangeBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(RangeBaseEditSettings));
		public static readonly global::System.Windows.DependencyProperty SmallStepProperty = global::System.Windows.DependencyProperty.Register("SmallStep", typeof(double), typeof(RangeBaseEditSettings));
	}
	public partial class SpinEditSettings : global::DevExpress.Xpf.Editors.Settings.ButtonEditSettings {
		public static readonly global::System.Windows.DependencyProperty IncrementProperty = global::System.Windows.DependencyProperty.Register("Increment", typeof(decimal), typeof(SpinEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsFloatValueProperty = global::System.Windows.DependencyProperty.Register("IsFloatValue", typeof(bool), typeof(SpinEditSettings));
		public static readonly global::System.Windows.DependencyProperty MaxValueProperty = global::System.Windows.DependencyProperty.Register("MaxValue", typeof(object), typeof(SpinEditSettings));
		public static readonly global::System.Windows.DependencyProperty MinValueProperty = global::System.Windows.DependencyProperty.Register("MinValue", typeof(object), typeof(SpinEditSettings));
	}
	public partial class ToggleSwitchContentPlacement {
	}
	public abstract partial class ToggleSwitchEditSettings : global::DevExpress.Xpf.Editors.Settings.BaseEditSettings {
		/// <summary>
		/// ToggleSwitchEditSettings is abstract here and cannot be created. The library's class is
		/// concrete and creates a toggle switch editor. ClickMode below is typed object rather than
		/// ClickMode.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CheckedStateContentProperty = global::System.Windows.DependencyProperty.Register("CheckedStateContent", typeof(object), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty CheckedStateContentTemplateProperty = global::System.Windows.DependencyProperty.Register("CheckedStateContentTemplate", typeof(object), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty ClickModeProperty = global::System.Windows.DependencyProperty.Register("ClickMode", typeof(object), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty ContentPlacementProperty = global::System.Windows.DependencyProperty.Register("ContentPlacement", typeof(global::DevExpress.Xpf.Editors.Settings.ToggleSwitchContentPlacement), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty EnableAnimationProperty = global::System.Windows.DependencyProperty.Register("EnableAnimation", typeof(bool), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty IsThreeStateProperty = global::System.Windows.DependencyProperty.Register("IsThreeState", typeof(bool), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty UncheckedStateContentProperty = global::System.Windows.DependencyProperty.Register("UncheckedStateContent", typeof(object), typeof(ToggleSwitchEditSettings));
		public static readonly global::System.Windows.DependencyProperty UncheckedStateContentTemplateProperty = global::System.Windows.DependencyProperty.Register("UncheckedStateContentTemplate", typeof(object), typeof(ToggleSwitchEditSettings));
	}
	public abstract partial class TrackBarEditSettings : global::DevExpress.Xpf.Editors.Settings.RangeBaseEditSettings {
	}
}
namespace DevExpress.Xpf.Editors.Settings.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.SparklineView {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Themes {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.TypedStyles.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.Editors.Validation {
	public partial class BaseValidationError {
	}
	public partial class InvalidValueBehavior {
	}
	/// <summary>
	/// In the library the validation args carry the value, let a handler mark it invalid and supply
	/// error content. Here a handler can do none of these.
	/// </summary>
	public delegate void ValidateEventHandler(object sender, global::System.EventArgs e);
}
namespace DevExpress.Xpf.Editors.Validation.Native {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
