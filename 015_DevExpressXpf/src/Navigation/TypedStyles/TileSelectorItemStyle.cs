using System;
using System.Windows;
using System.Windows.Input;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Navigation;
namespace DevExpress.Xpf.Navigation.TypedStyles {
	/// <summary>
	/// Typed style for selectable tiles. Inherits the glyph and size setters from TileBaseStyle and
	/// adds selection, colouring, command and flyout-button properties.
	/// </summary>
	public class TileSelectorItemStyle : TileBaseStyle {
		/// <summary>
		/// Narrows the target from TileBase to TileSelectorItem so the setters below, which name
		/// TileSelectorItem properties, apply to the right type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TileSelectorItem); }
		/// <summary>
		/// Gets or sets whether a tile's glyph can be themed. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "AllowGlyphTheming")]
		public bool AllowGlyphTheming { get { return GetValue<bool>(TileSelectorItem.AllowGlyphThemingProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.AllowGlyphThemingProperty, value); } }
		/// <summary>
		/// Markup-extension form of AllowGlyphTheming, writing the same dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "AllowGlyphTheming")]
		public MarkupExtension AllowGlyphTheming_Source { get { return GetSource_(TileSelectorItem.AllowGlyphThemingProperty); } set { SetSource(TileSelectorItem.AllowGlyphThemingProperty, value); } }
		/// <summary>
		/// Gets or sets how a tile is colorized. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "ColorMode")]
		public TileColorMode ColorMode { get { return GetValue<TileColorMode>(TileSelectorItem.ColorModeProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.ColorModeProperty, value); } }
		/// <summary>
		/// Per-tile colour mode; TileBar's ItemColorMode is a separate property on the bar, not
		/// this one.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "ColorMode")]
		public MarkupExtension ColorMode_Source { get { return GetSource_(TileSelectorItem.ColorModeProperty); } set { SetSource(TileSelectorItem.ColorModeProperty, value); } }
		/// <summary>
		/// Gets or sets a command that is executed in response to a tile selection. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "Command")]
		public ICommand Command { get { return GetValue<ICommand>(TileSelectorItem.CommandProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.CommandProperty, value); } }
		/// <summary>
		/// Lets Command be bound, for example to a view-model command, instead of taking a fixed
		/// ICommand instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "Command")]
		public MarkupExtension Command_Source { get { return GetSource_(TileSelectorItem.CommandProperty); } set { SetSource(TileSelectorItem.CommandProperty, value); } }
		/// <summary>
		/// Gets or sets a parameter associated with the Command property. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "CommandParameter")]
		public object CommandParameter { get { return GetValue<object>(TileSelectorItem.CommandParameterProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.CommandParameterProperty, value); } }
		/// <summary>
		/// Markup-extension form of CommandParameter; the parameter passed with Command can be
		/// bound the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "CommandParameter")]
		public MarkupExtension CommandParameter_Source { get { return GetSource_(TileSelectorItem.CommandParameterProperty); } set { SetSource(TileSelectorItem.CommandParameterProperty, value); } }
		/// <summary>
		/// Gets or sets the element on which the command should be performed. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "CommandTarget")]
		public IInputElement CommandTarget { get { return GetValue<IInputElement>(TileSelectorItem.CommandTargetProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.CommandTargetProperty, value); } }
		/// <summary>
		/// Markup-extension form of CommandTarget, writing the same dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "CommandTarget")]
		public MarkupExtension CommandTarget_Source { get { return GetSource_(TileSelectorItem.CommandTargetProperty); } set { SetSource(TileSelectorItem.CommandTargetProperty, value); } }
		/// <summary>
		/// Gets or sets a value indicating whether the corresponding tile is selected. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "IsSelected")]
		public bool IsSelected { get { return GetValue<bool>(TileSelectorItem.IsSelectedProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.IsSelectedProperty, value); } }
		/// <summary>
		/// Setting IsSelected from a style gives every tile the style reaches the same selection
		/// value.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "IsSelected")]
		public MarkupExtension IsSelected_Source { get { return GetSource_(TileSelectorItem.IsSelectedProperty); } set { SetSource(TileSelectorItem.IsSelectedProperty, value); } }
		/// <summary>
		/// Gets or sets the indents (left, top, right and bottom) that are maintained around a corresponding tile when it is selected. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "SelectionPadding")]
		public Thickness SelectionPadding { get { return GetValue<Thickness>(TileSelectorItem.SelectionPaddingProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.SelectionPaddingProperty, value); } }
		/// <summary>
		/// SelectionPadding is a Thickness holding left, top, right and bottom. For example, "4,2"
		/// in XAML means 4 on the left and right and 2 on the top and bottom.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "SelectionPadding")]
		public MarkupExtension SelectionPadding_Source { get { return GetSource_(TileSelectorItem.SelectionPaddingProperty); } set { SetSource(TileSelectorItem.SelectionPaddingProperty, value); } }
		/// <summary>
		/// Gets or sets whether to show the drop-down menu (flyout) button. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "ShowFlyoutButton")]
		public bool ShowFlyoutButton { get { return GetValue<bool>(TileSelectorItem.ShowFlyoutButtonProperty, typeof(TileSelectorItem)); } set { SetValue(TileSelectorItem.ShowFlyoutButtonProperty, value); } }
		/// <summary>
		/// Markup-extension form of ShowFlyoutButton, writing the same dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileSelectorItem), "ShowFlyoutButton")]
		public MarkupExtension ShowFlyoutButton_Source { get { return GetSource_(TileSelectorItem.ShowFlyoutButtonProperty); } set { SetSource(TileSelectorItem.ShowFlyoutButtonProperty, value); } }
	}
}
