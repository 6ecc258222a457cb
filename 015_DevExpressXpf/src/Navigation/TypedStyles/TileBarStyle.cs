using System;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.WindowsUI.Base.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Navigation;
using System.Windows.Controls;
namespace DevExpress.Xpf.Navigation.TypedStyles {
	/// <summary>
	/// Strongly typed style for TileBar. Each dependency property appears twice: a plain value
	/// property and a "_Source" property that takes a markup extension such as a binding or
	/// resource reference, so a setter can be given either a literal or a deferred value.
	/// </summary>
	public class TileBarStyle : veSelectorStyle {
		/// <summary>
		/// The style targets TileBar, so every setter it produces must name a TileBar property;
		/// subclasses override this to narrow the target to their own control type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TileBar); }
		/// <summary>
		/// Gets or sets whether an item can be selected. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "AllowItemSelection")]
		public bool AllowItemSelection { get { return GetValue<bool>(TileBar.AllowItemSelectionProperty, typeof(TileBar)); } set { SetValue(TileBar.AllowItemSelectionProperty, value); } }
		/// <summary>
		/// The "_Source" twin writes the same AllowItemSelectionProperty as the plain property, so
		/// setting both in one style leaves two claims on one property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "AllowItemSelection")]
		public MarkupExtension AllowItemSelection_Source { get { return GetSource_(TileBar.AllowItemSelectionProperty); } set { SetSource(TileBar.AllowItemSelectionProperty, value); } }
		/// <summary>
		/// Determines the direction in which TileBar drop-down menu buttons attached to tile items are oriented relative to these buttons. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowDirection")]
		public FlyoutShowDirection FlyoutShowDirection { get { return GetValue<FlyoutShowDirection>(TileBar.FlyoutShowDirectionProperty, typeof(TileBar)); } set { SetValue(TileBar.FlyoutShowDirectionProperty, value); } }
		/// <summary>
		/// Uses the same description key as FlyoutShowDirection so designers list the
		/// markup-extension form under the same property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowDirection")]
		public MarkupExtension FlyoutShowDirection_Source { get { return GetSource_(TileBar.FlyoutShowDirectionProperty); } set { SetSource(TileBar.FlyoutShowDirectionProperty, value); } }
		/// <summary>
		/// FlyoutShowMode has no summary of its own, unlike its neighbours; it maps straight to
		/// TileBar.FlyoutShowModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowMode")]
		public FlyoutShowMode FlyoutShowMode { get { return GetValue<FlyoutShowMode>(TileBar.FlyoutShowModeProperty, typeof(TileBar)); } set { SetValue(TileBar.FlyoutShowModeProperty, value); } }
		/// <summary>
		/// Pairs with FlyoutShowMode; a binding or resource given here becomes the setter value for
		/// the same property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowMode")]
		public MarkupExtension FlyoutShowMode_Source { get { return GetSource_(TileBar.FlyoutShowModeProperty); } set { SetSource(TileBar.FlyoutShowModeProperty, value); } }
		/// <summary>
		///  Gets or sets spacing maintained between group headers and their items. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderSpacing")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderSpacing property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public double GroupHeaderSpacing { get { return GetValue<double>(TileBar.GroupHeaderSpacingProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderSpacingProperty, value); } }
		/// <summary>
		/// The obsolete and hidden attributes are repeated on the "_Source" twin so it is hidden
		/// and warned about just like the value form; dropping them would expose the obsolete
		/// property through the back door.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderSpacing")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderSpacing property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension GroupHeaderSpacing_Source { get { return GetSource_(TileBar.GroupHeaderSpacingProperty); } set { SetSource(TileBar.GroupHeaderSpacingProperty, value); } }
		/// <summary>
		///  Gets or sets the style that is applied to headers of item groups. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderStyle")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderStyle property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public Style GroupHeaderStyle { get { return GetValue<Style>(TileBar.GroupHeaderStyleProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderStyleProperty, value); } }
		/// <summary>
		/// Kept hidden and obsolete in step with GroupHeaderStyle; callers should move to
		/// GroupStyle with CollectionView grouping instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderStyle")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderStyle property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension GroupHeaderStyle_Source { get { return GetSource_(TileBar.GroupHeaderStyleProperty); } set { SetSource(TileBar.GroupHeaderStyleProperty, value); } }
		/// <summary>
		///  Gets or sets the template that is used to show group headers. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderTemplate")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderTemplate property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public DataTemplate GroupHeaderTemplate { get { return GetValue<DataTemplate>(TileBar.GroupHeaderTemplateProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderTemplateProperty, value); } }
		/// <summary>
		/// Hidden and obsolete in step with GroupHeaderTemplate; the obsolete flag is false, so use
		/// gives a warning rather than a compile error.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderTemplate")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderTemplate property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension GroupHeaderTemplate_Source { get { return GetSource_(TileBar.GroupHeaderTemplateProperty); } set { SetSource(TileBar.GroupHeaderTemplateProperty, value); } }
		/// <summary>
		/// Gets or sets how tile items are colorized. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemColorMode")]
		public TileColorMode ItemColorMode { get { return GetValue<TileColorMode>(TileBar.ItemColorModeProperty, typeof(TileBar)); } set { SetValue(TileBar.ItemColorModeProperty, value); } }
		/// <summary>
		/// Markup-extension form of ItemColorMode, letting the colour mode be bound or taken from a
		/// resource.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemColorMode")]
		public MarkupExtension ItemColorMode_Source { get { return GetSource_(TileBar.ItemColorModeProperty); } set { SetSource(TileBar.ItemColorModeProperty, value); } }
		/// <summary>
		/// Gets or sets the distance between tile items. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemSpacing")]
		public double ItemSpacing { get { return GetValue<double>(TileBar.ItemSpacingProperty, typeof(TileBar)); } set { SetValue(TileBar.ItemSpacingProperty, value); } }
		/// <summary>
		/// ItemSpacing is a double in device-independent units; this form lets the spacing come
		/// from a shared resource so several bars stay aligned.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemSpacing")]
		public MarkupExtension ItemSpacing_Source { get { return GetSource_(TileBar.ItemSpacingProperty); } set { SetSource(TileBar.ItemSpacingProperty, value); } }
		/// <summary>
		/// Gets or sets whether tile items should be arranged vertically or horizontally. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "Orientation")]
		public Orientation Orientation { get { return GetValue<Orientation>(TileBar.OrientationProperty, typeof(TileBar)); } set { SetValue(TileBar.OrientationProperty, value); } }
		/// <summary>
		/// Markup-extension form of Orientation, writing the same TileBar.OrientationProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "Orientation")]
		public MarkupExtension Orientation_Source { get { return GetSource_(TileBar.OrientationProperty); } set { SetSource(TileBar.OrientationProperty, value); } }
		/// <summary>
		/// Gets or sets whether group headers are generated for items contained in the Items collection. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowGroupHeaders")]
		public bool ShowGroupHeaders { get { return GetValue<bool>(TileBar.ShowGroupHeadersProperty, typeof(TileBar)); } set { SetValue(TileBar.ShowGroupHeadersProperty, value); } }
		/// <summary>
		/// Markup-extension form of ShowGroupHeaders, writing the same dependency property as the
		/// bool form above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowGroupHeaders")]
		public MarkupExtension ShowGroupHeaders_Source { get { return GetSource_(TileBar.ShowGroupHeadersProperty); } set { SetSource(TileBar.ShowGroupHeadersProperty, value); } }
		/// <summary>
		/// Gets or sets whether to show shadows under tiles. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowItemShadow")]
		public bool ShowItemShadow { get { return GetValue<bool>(TileBar.ShowItemShadowProperty, typeof(TileBar)); } set { SetValue(TileBar.ShowItemShadowProperty, value); } }
		/// <summary>
		/// Markup-extension form of ShowItemShadow, writing the same dependency property as the
		/// bool form above.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowItemShadow")]
		public MarkupExtension ShowItemShadow_Source { get { return GetSource_(TileBar.ShowItemShadowProperty); } set { SetSource(TileBar.ShowItemShadowProperty, value); } }
		/// <summary>
		///  Gets or sets the heading of item groups. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeader")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeader property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public object GroupHeader { get { return GetValue<object>(TileBar.GroupHeaderProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderProperty, value); } }
		/// <summary>
		/// Hidden and obsolete in step with GroupHeader, so neither form of the obsolete property
		/// is offered in editors.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeader")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeader property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension GroupHeader_Source { get { return GetSource_(TileBar.GroupHeaderProperty); } set { SetSource(TileBar.GroupHeaderProperty, value); } }
	}
}
