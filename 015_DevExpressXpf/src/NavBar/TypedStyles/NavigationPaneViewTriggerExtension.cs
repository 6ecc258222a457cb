/*
 * Trigger extension for NavigationPaneView, adding typed properties on top of
 * NavBarViewBaseTriggerExtension. Every property follows one pattern: the getter calls GetValue<T>
 * with the matching NavigationPaneView dependency property and typeof(NavigationPaneView) as the
 * owner type, and the setter passes the value to SetValue on that same property. Each property
 * carries a DXTypedStyleDescription naming NavigationPaneView and a string equal to the property
 * name. Some also carry System.ComponentModel attributes that group them in a designer's property
 * grid or hide them. No _Source variants are declared, so only plain values can be given.
 */
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.ComponentModel;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavigationPaneView
	public class NavigationPaneViewTriggerExtension : NavBarViewBaseTriggerExtension {
		/// <summary>
		/// When adding a property, keep three things in step: the attribute string, the dependency
		/// property passed to both GetValue and SetValue, and the generic argument, which must
		/// equal the property's declared type (object here).
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupCollapsedNavPaneSelectedItem")]
		public object ActiveGroupCollapsedNavPaneSelectedItem {
			get { return GetValue<object>(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty, value); }
		}
		/// <summary>
		/// Category only groups the property in a designer's property grid; it has no effect on how
		/// the value is stored.
		/// </summary>
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupMinHeight")]
		public double ActiveGroupMinHeight {
			get { return GetValue<double>(NavigationPaneView.ActiveGroupMinHeightProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ActiveGroupMinHeightProperty, value); }
		}
		/// <summary>
		/// Templates-category entries come in two shapes: ControlTemplate-typed ones like this one,
		/// and DataTemplate or DataTemplateSelector ones below. Each is read with GetValue of that
		/// exact type.
		/// </summary>
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedActiveGroupControlTemplate")]
		public ControlTemplate CollapsedActiveGroupControlTemplate {
			get { return GetValue<ControlTemplate>(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedTemplate")]
		public DataTemplate CollapsedTemplate {
			get { return GetValue<DataTemplate>(NavigationPaneView.CollapsedTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.CollapsedTemplateProperty, value); }
		}
		/// <summary>
		/// Typed as NavigationPaneViewContent, so an assigned value must be that type rather than
		/// arbitrary content.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "Content")]
		public NavigationPaneViewContent Content {
			get { return GetValue<NavigationPaneViewContent>(NavigationPaneView.ContentProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ContentProperty, value); }
		}
		/// <summary>
		/// Unlike its OptionsView neighbours, this bool carries no Category attribute, so a
		/// property grid does not place it in that group.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "EachCollapsedGroupHasSelectedItem")]
		public bool EachCollapsedGroupHasSelectedItem {
			get { return GetValue<bool>(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty, value); }
		}
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandButtonMode")]
		public ExpandButtonMode ExpandButtonMode {
			get { return GetValue<ExpandButtonMode>(NavigationPaneView.ExpandButtonModeProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ExpandButtonModeProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedTemplate")]
		public DataTemplate ExpandedTemplate {
			get { return GetValue<DataTemplate>(NavigationPaneView.ExpandedTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ExpandedTemplateProperty, value); }
		}
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedWidth")]
		public double ExpandedWidth {
			get { return GetValue<double>(NavigationPaneView.ExpandedWidthProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ExpandedWidthProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonControlTemplate")]
		public ControlTemplate GroupButtonControlTemplate {
			get { return GetValue<ControlTemplate>(NavigationPaneView.GroupButtonControlTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.GroupButtonControlTemplateProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplate")]
		public DataTemplate GroupButtonTemplate {
			get { return GetValue<DataTemplate>(NavigationPaneView.GroupButtonTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.GroupButtonTemplateProperty, value); }
		}
		/// <summary>
		/// The selector and the template are separate dependency properties; setting one here does
		/// not touch the other.
		/// </summary>
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplateSelector")]
		public DataTemplateSelector GroupButtonTemplateSelector {
			get { return GetValue<DataTemplateSelector>(NavigationPaneView.GroupButtonTemplateSelectorProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.GroupButtonTemplateSelectorProperty, value); }
		}
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpandButtonVisible")]
		public bool IsExpandButtonVisible {
			get { return GetValue<bool>(NavigationPaneView.IsExpandButtonVisibleProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.IsExpandButtonVisibleProperty, value); }
		}
		/// <summary>
		/// IsExpanded and the other OptionsView bools are stored as non-nullable bool, so a trigger
		/// on them can only hold true or false.
		/// </summary>
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpanded")]
		public bool IsExpanded {
			get { return GetValue<bool>(NavigationPaneView.IsExpandedProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.IsExpandedProperty, value); }
		}
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "IsOverflowPanelVisible")]
		public bool IsOverflowPanelVisible {
			get { return GetValue<bool>(NavigationPaneView.IsOverflowPanelVisibleProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.IsOverflowPanelVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavigationPaneView), "IsPopupOpen")]
		public bool IsPopupOpen {
			get { return GetValue<bool>(NavigationPaneView.IsPopupOpenProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.IsPopupOpenProperty, value); }
		}
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "IsSplitterVisible")]
		public bool IsSplitterVisible {
			get { return GetValue<bool>(NavigationPaneView.IsSplitterVisibleProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.IsSplitterVisibleProperty, value); }
		}
		/// <summary>
		/// Browsable(false) hides this from property grids and EditorBrowsable(Never) hides it from
		/// code completion, yet the setter stays public and still forwards to SetValue.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroupCount")]
		public int ItemsControlGroupCount {
			get { return GetValue<int>(NavigationPaneView.ItemsControlGroupCountProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ItemsControlGroupCountProperty, value); }
		}
		/// <summary>
		/// Same hiding attributes as ItemsControlGroupCount, listed in a different order; attribute
		/// order has no effect in C#.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroups")]
		[Browsable(false)]
		public ReadOnlyObservableCollection<NavBarGroup> ItemsControlGroups {
			// The generic argument is the full ReadOnlyObservableCollection<NavBarGroup> type, so
			// GetValue's result is typed as that collection.
			get { return GetValue<ReadOnlyObservableCollection<NavBarGroup>>(NavigationPaneView.ItemsControlGroupsProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ItemsControlGroupsProperty, value); }
		}
		/// <summary>
		/// Typed as Style, so only a Style instance can be assigned through this property.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ItemVisualStyleInPopup")]
		public Style ItemVisualStyleInPopup {
			get { return GetValue<Style>(NavigationPaneView.ItemVisualStyleInPopupProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ItemVisualStyleInPopupProperty, value); }
		}
		/// <summary>
		/// Double-valued like ActiveGroupMinHeight and ExpandedWidth, but without their OptionsView
		/// category.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "MaxPopupWidth")]
		public double MaxPopupWidth {
			get { return GetValue<double>(NavigationPaneView.MaxPopupWidthProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.MaxPopupWidthProperty, value); }
		}
		/// <summary>
		/// MaxVisibleGroupCount is an int with no bounds applied in this class; zero or negative
		/// values pass straight to SetValue.
		/// </summary>
		[Category("OptionsView")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "MaxVisibleGroupCount")]
		public int MaxVisibleGroupCount {
			get { return GetValue<int>(NavigationPaneView.MaxVisibleGroupCountProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.MaxVisibleGroupCountProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupControlTemplate")]
		public ControlTemplate OverflowGroupControlTemplate {
			get { return GetValue<ControlTemplate>(NavigationPaneView.OverflowGroupControlTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.OverflowGroupControlTemplateProperty, value); }
		}
		/// <summary>
		/// The overflow group has the same three template forms as the group button:
		/// ControlTemplate, DataTemplate and DataTemplateSelector.
		/// </summary>
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplate")]
		public DataTemplate OverflowGroupTemplate {
			get { return GetValue<DataTemplate>(NavigationPaneView.OverflowGroupTemplateProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.OverflowGroupTemplateProperty, value); }
		}
		[Category("Templates")]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplateSelector")]
		public DataTemplateSelector OverflowGroupTemplateSelector {
			get { return GetValue<DataTemplateSelector>(NavigationPaneView.OverflowGroupTemplateSelectorProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.OverflowGroupTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Hidden the same way as ItemsControlGroups, and typed as the same collection type.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowPanelGroups")]
		public ReadOnlyObservableCollection<NavBarGroup> OverflowPanelGroups {
			get { return GetValue<ReadOnlyObservableCollection<NavBarGroup>>(NavigationPaneView.OverflowPanelGroupsProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.OverflowPanelGroupsProperty, value); }
		}
		/// <summary>
		/// PeekFormHideDelay and PeekFormShowDelay are plain ints; this class applies no range
		/// check, so any int, including a negative one, reaches SetValue unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormHideDelay")]
		public int PeekFormHideDelay {
			get { return GetValue<int>(NavigationPaneView.PeekFormHideDelayProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.PeekFormHideDelayProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowDelay")]
		public int PeekFormShowDelay {
			get { return GetValue<int>(NavigationPaneView.PeekFormShowDelayProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.PeekFormShowDelayProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowMode")]
		public PeekFormShowMode PeekFormShowMode {
			get { return GetValue<PeekFormShowMode>(NavigationPaneView.PeekFormShowModeProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.PeekFormShowModeProperty, value); }
		}
		/// <summary>
		/// Element is read and written like the rest, through NavigationPaneView.ElementProperty
		/// with NavigationPaneView as the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "Element")]
		public Element Element {
			get { return GetValue<Element>(NavigationPaneView.ElementProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ElementProperty, value); }
		}
		/// <summary>
		/// ActualMaxVisibleGroupCount uses its own dependency property,
		/// ActualMaxVisibleGroupCountProperty, which is distinct from the
		/// MaxVisibleGroupCountProperty used above.
		/// </summary>
		[DXTypedStyleDescription(typeof(NavigationPaneView), "ActualMaxVisibleGroupCount")]
		public int ActualMaxVisibleGroupCount {
			get { return GetValue<int>(NavigationPaneView.ActualMaxVisibleGroupCountProperty, typeof(NavigationPaneView)); }
			set { SetValue(NavigationPaneView.ActualMaxVisibleGroupCountProperty, value); }
		}
	}
	#endregion
}
