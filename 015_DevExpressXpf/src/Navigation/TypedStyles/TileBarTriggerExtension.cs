using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Navigation;
using System.Windows.Controls;
namespace DevExpress.Xpf.Navigation.TypedStyles {
	/// <summary>
	/// Trigger counterpart of TileBarStyle. It exposes only the plain value properties, with no
	/// "_Source" forms, so trigger setters here take literal values only.
	/// </summary>
	public class TileBarTriggerExtension : DevExpress.Xpf.WindowsUI.Base.TypedStyles.veSelectorTriggerExtension {
		/// <summary>
		/// Gets or sets whether an item can be selected. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "AllowItemSelection")]
		public bool AllowItemSelection { get { return GetValue<bool>(TileBar.AllowItemSelectionProperty, typeof(TileBar)); } set { SetValue(TileBar.AllowItemSelectionProperty, value); } }
		/// <summary>
		/// Determines the direction in which TileBar drop-down menu buttons attached to tile items are oriented relative to these buttons. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowDirection")]
		public FlyoutShowDirection FlyoutShowDirection { get { return GetValue<FlyoutShowDirection>(TileBar.FlyoutShowDirectionProperty, typeof(TileBar)); } set { SetValue(TileBar.FlyoutShowDirectionProperty, value); } }
		/// <summary>
		/// Like the style class, FlyoutShowMode carries no summary; it writes
		/// TileBar.FlyoutShowModeProperty when the trigger fires.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "FlyoutShowMode")]
		public FlyoutShowMode FlyoutShowMode { get { return GetValue<FlyoutShowMode>(TileBar.FlyoutShowModeProperty, typeof(TileBar)); } set { SetValue(TileBar.FlyoutShowModeProperty, value); } }
		/// <summary>
		///  Gets or sets spacing maintained between group headers and their items. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderSpacing")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderSpacing property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public double GroupHeaderSpacing { get { return GetValue<double>(TileBar.GroupHeaderSpacingProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderSpacingProperty, value); } }
		/// <summary>
		///  Gets or sets the style that is applied to headers of item groups. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderStyle")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderStyle property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public Style GroupHeaderStyle { get { return GetValue<Style>(TileBar.GroupHeaderStyleProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderStyleProperty, value); } }
		/// <summary>
		///  Gets or sets the template that is used to show group headers. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeaderTemplate")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeaderTemplate property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public DataTemplate GroupHeaderTemplate { get { return GetValue<DataTemplate>(TileBar.GroupHeaderTemplateProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderTemplateProperty, value); } }
		/// <summary>
		/// Gets or sets how tile items are colorized. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemColorMode")]
		public TileColorMode ItemColorMode { get { return GetValue<TileColorMode>(TileBar.ItemColorModeProperty, typeof(TileBar)); } set { SetValue(TileBar.ItemColorModeProperty, value); } }
		/// <summary>
		/// Gets or sets the distance between tile items. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ItemSpacing")]
		public double ItemSpacing { get { return GetValue<double>(TileBar.ItemSpacingProperty, typeof(TileBar)); } set { SetValue(TileBar.ItemSpacingProperty, value); } }
		/// <summary>
		/// Gets or sets whether tile items should be arranged vertically or horizontally. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "Orientation")]
		public Orientation Orientation { get { return GetValue<Orientation>(TileBar.OrientationProperty, typeof(TileBar)); } set { SetValue(TileBar.OrientationProperty, value); } }
		/// <summary>
		/// Gets or sets whether group headers are generated for items contained in the Items collection. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowGroupHeaders")]
		public bool ShowGroupHeaders { get { return GetValue<bool>(TileBar.ShowGroupHeadersProperty, typeof(TileBar)); } set { SetValue(TileBar.ShowGroupHeadersProperty, value); } }
		/// <summary>
		/// Gets or sets whether to show shadows under tiles. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "ShowItemShadow")]
		public bool ShowItemShadow { get { return GetValue<bool>(TileBar.ShowItemShadowProperty, typeof(TileBar)); } set { SetValue(TileBar.ShowItemShadowProperty, value); } }
		/// <summary>
		///  Gets or sets the heading of item groups. This is DevExpress Dependency Property.
		/// </summary>
		[DXTypedStyleDescription(typeof(TileBar), "GroupHeader")]
		[Browsable(false)]
		[Obsolete("The TileBar.GroupHeader property is now obsolete. Use the TileBar.GroupStyle property and the CollectionView grouping functionality instead.", false)]
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public object GroupHeader { get { return GetValue<object>(TileBar.GroupHeaderProperty, typeof(TileBar)); } set { SetValue(TileBar.GroupHeaderProperty, value); } }
	}
}
