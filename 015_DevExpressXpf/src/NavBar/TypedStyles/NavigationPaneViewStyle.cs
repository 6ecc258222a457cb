/*
 * Gives a style object typed members that mirror options and two events of NavigationPaneView, so
 * a style can be written against real member names and types. Most options come as a pair keyed by
 * the same NavigationPaneView property identifier. The first member has the view property's type
 * and forwards to the inherited GetValue and SetValue. The second, ending in _Source, takes a
 * MarkupExtension and forwards to GetSource_ and SetSource. The class keeps no state of its own:
 * storage, lookup and handler registration all happen in inherited members, and GetTargetType ties
 * the style to NavigationPaneView.
 */
namespace DevExpress.Xpf.NavBar.TypedStyles {

	/// <summary>
	/// Declares only members for NavigationPaneView; GetValue, SetValue, GetSource_, SetSource,
	/// AddHandler and RemoveHandler are not defined here, so every accessor below depends on what
	/// NavBarViewBaseStyle provides.
	/// </summary>
	public class NavigationPaneViewStyle : NavBarViewBaseStyle {

		/// <summary>
		/// Must agree with the typeof(NavigationPaneView) that every typed getter passes to
		/// GetValue and every DXTypedStyleDescription names. Returning another type would leave
		/// this report out of step with the identifiers the members actually use.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(NavigationPaneView); }
		/// <summary>
		/// Typed as object, so any value passes the compile-time check.
		/// GetValue&lt;System.Object&gt; adds no narrowing either, so a value of the wrong kind is
		/// not caught by this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupCollapsedNavPaneSelectedItem")]
		public System.Object ActiveGroupCollapsedNavPaneSelectedItem { get { return GetValue<System.Object>(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty, value); } }
		/// <summary>
		/// Companion of the property above, keyed by the same identifier. Instead of a fixed value
		/// it takes a MarkupExtension, such as a binding or a resource reference, whose value is
		/// only known when the style is applied.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupCollapsedNavPaneSelectedItem")]
		public System.Windows.Markup.MarkupExtension ActiveGroupCollapsedNavPaneSelectedItem_Source { get { return GetSource_(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty); } set { SetSource(NavigationPaneView.ActiveGroupCollapsedNavPaneSelectedItemProperty, value); } }
		/// <summary>
		/// A plain double with no range check here, so negative, NaN or infinite values reach
		/// SetValue unchanged. Category groups it under OptionsView in designer property grids.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupMinHeight")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Double ActiveGroupMinHeight { get { return GetValue<System.Double>(NavigationPaneView.ActiveGroupMinHeightProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ActiveGroupMinHeightProperty, value); } }
		/// <summary>
		/// Lists Category before DXTypedStyleDescription, the reverse of its partner. Attribute
		/// order carries no meaning in C#, so both members still land in the same designer group.
		/// </summary>
		[System.ComponentModel.Category("OptionsView")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ActiveGroupMinHeight")]
		public System.Windows.Markup.MarkupExtension ActiveGroupMinHeight_Source { get { return GetSource_(NavigationPaneView.ActiveGroupMinHeightProperty); } set { SetSource(NavigationPaneView.ActiveGroupMinHeightProperty, value); } }
		/// <summary>
		/// Takes a ControlTemplate, while CollapsedTemplate below takes a DataTemplate. These are
		/// distinct WPF types, so assigning the wrong kind of template in code fails to compile
		/// rather than at run time.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedActiveGroupControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ControlTemplate CollapsedActiveGroupControlTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty, value); } }
		/// <summary>
		/// The Templates category on this partner matches the typed property, which keeps the value
		/// and source forms side by side in a designer.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedActiveGroupControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension CollapsedActiveGroupControlTemplate_Source { get { return GetSource_(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty); } set { SetSource(NavigationPaneView.CollapsedActiveGroupControlTemplateProperty, value); } }
		/// <summary>
		/// Accepts a DataTemplate for the collapsed state. The typed property and its _Source
		/// partner write through the same CollapsedTemplateProperty key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate CollapsedTemplate { get { return GetValue<System.Windows.DataTemplate>(NavigationPaneView.CollapsedTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.CollapsedTemplateProperty, value); } }
		/// <summary>
		/// Source form of CollapsedTemplate; a resource reference fits here when the template lives
		/// in a resource dictionary.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "CollapsedTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension CollapsedTemplate_Source { get { return GetSource_(NavigationPaneView.CollapsedTemplateProperty); } set { SetSource(NavigationPaneView.CollapsedTemplateProperty, value); } }
		/// <summary>
		/// Typed as NavigationPaneViewContent and given no Category attribute, unlike the
		/// OptionsView and Templates members. It therefore falls outside those designer groups.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "Content")]
		public NavigationPaneViewContent Content { get { return GetValue<NavigationPaneViewContent>(NavigationPaneView.ContentProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ContentProperty, value); } }
		/// <summary>
		/// Shares ContentProperty with Content above, so a maintainer renaming either must keep
		/// both on the same identifier.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "Content")]
		public System.Windows.Markup.MarkupExtension Content_Source { get { return GetSource_(NavigationPaneView.ContentProperty); } set { SetSource(NavigationPaneView.ContentProperty, value); } }
		/// <summary>
		/// A boolean option with no Category. The getter reads it back through
		/// GetValue&lt;System.Boolean&gt; keyed by EachCollapsedGroupHasSelectedItemProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "EachCollapsedGroupHasSelectedItem")]
		public System.Boolean EachCollapsedGroupHasSelectedItem { get { return GetValue<System.Boolean>(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty, value); } }
		/// <summary>
		/// Source form for the same flag, for example to bind it to a view-model value instead of
		/// fixing it in the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "EachCollapsedGroupHasSelectedItem")]
		public System.Windows.Markup.MarkupExtension EachCollapsedGroupHasSelectedItem_Source { get { return GetSource_(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty); } set { SetSource(NavigationPaneView.EachCollapsedGroupHasSelectedItemProperty, value); } }
		/// <summary>
		/// The type is written with its full namespace, DevExpress.Xpf.NavBar.ExpandButtonMode,
		/// both as the property type and as the GetValue type argument. The member name is the same
		/// as the type name.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandButtonMode")]
		[System.ComponentModel.Category("OptionsView")]
		public DevExpress.Xpf.NavBar.ExpandButtonMode ExpandButtonMode { get { return GetValue<DevExpress.Xpf.NavBar.ExpandButtonMode>(NavigationPaneView.ExpandButtonModeProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ExpandButtonModeProperty, value); } }
		/// <summary>
		/// Category comes first here, the reverse of the typed member; the order has no effect.
		/// </summary>
		[System.ComponentModel.Category("OptionsView")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandButtonMode")]
		public System.Windows.Markup.MarkupExtension ExpandButtonMode_Source { get { return GetSource_(NavigationPaneView.ExpandButtonModeProperty); } set { SetSource(NavigationPaneView.ExpandButtonModeProperty, value); } }
		/// <summary>
		/// DataTemplate for the expanded state, the counterpart of CollapsedTemplate. Each is
		/// stored under its own property identifier, so setting one does not touch the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate ExpandedTemplate { get { return GetValue<System.Windows.DataTemplate>(NavigationPaneView.ExpandedTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ExpandedTemplateProperty, value); } }
		/// <summary>
		/// Source form of ExpandedTemplate, keyed by ExpandedTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension ExpandedTemplate_Source { get { return GetSource_(NavigationPaneView.ExpandedTemplateProperty); } set { SetSource(NavigationPaneView.ExpandedTemplateProperty, value); } }
		/// <summary>
		/// A double with no validation in this class. Whatever is assigned goes straight to
		/// SetValue for ExpandedWidthProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedWidth")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Double ExpandedWidth { get { return GetValue<System.Double>(NavigationPaneView.ExpandedWidthProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ExpandedWidthProperty, value); } }
		/// <summary>
		/// Source form of ExpandedWidth; a binding here lets the width follow another value instead
		/// of a constant.
		/// </summary>
		[System.ComponentModel.Category("OptionsView")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ExpandedWidth")]
		public System.Windows.Markup.MarkupExtension ExpandedWidth_Source { get { return GetSource_(NavigationPaneView.ExpandedWidthProperty); } set { SetSource(NavigationPaneView.ExpandedWidthProperty, value); } }
		/// <summary>
		/// ControlTemplate for group buttons. GroupButtonTemplate and GroupButtonTemplateSelector
		/// below are separate members with their own identifiers, and this class stores all three
		/// independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ControlTemplate GroupButtonControlTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(NavigationPaneView.GroupButtonControlTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.GroupButtonControlTemplateProperty, value); } }
		/// <summary>
		/// Partner of GroupButtonControlTemplate, keyed by GroupButtonControlTemplateProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension GroupButtonControlTemplate_Source { get { return GetSource_(NavigationPaneView.GroupButtonControlTemplateProperty); } set { SetSource(NavigationPaneView.GroupButtonControlTemplateProperty, value); } }
		/// <summary>
		/// DataTemplate for group buttons. Whether it or the selector below takes effect when both
		/// are set is decided by NavigationPaneView; this class does not relate them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate GroupButtonTemplate { get { return GetValue<System.Windows.DataTemplate>(NavigationPaneView.GroupButtonTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.GroupButtonTemplateProperty, value); } }
		/// <summary>
		/// Source form of GroupButtonTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension GroupButtonTemplate_Source { get { return GetSource_(NavigationPaneView.GroupButtonTemplateProperty); } set { SetSource(NavigationPaneView.GroupButtonTemplateProperty, value); } }
		/// <summary>
		/// A DataTemplateSelector picks a DataTemplate per item at run time, which allows different
		/// groups to get different button templates from a single style setting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.DataTemplateSelector GroupButtonTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(NavigationPaneView.GroupButtonTemplateSelectorProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.GroupButtonTemplateSelectorProperty, value); } }
		/// <summary>
		/// Source form of the selector, for example a resource reference to a selector declared
		/// elsewhere.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "GroupButtonTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension GroupButtonTemplateSelector_Source { get { return GetSource_(NavigationPaneView.GroupButtonTemplateSelectorProperty); } set { SetSource(NavigationPaneView.GroupButtonTemplateSelectorProperty, value); } }
		/// <summary>
		/// Boolean OptionsView flag keyed by IsExpandButtonVisibleProperty. It is stored apart from
		/// ExpandButtonMode, so this class enforces no link between the two.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpandButtonVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Boolean IsExpandButtonVisible { get { return GetValue<System.Boolean>(NavigationPaneView.IsExpandButtonVisibleProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.IsExpandButtonVisibleProperty, value); } }
		/// <summary>
		/// Source form of IsExpandButtonVisible.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpandButtonVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Windows.Markup.MarkupExtension IsExpandButtonVisible_Source { get { return GetSource_(NavigationPaneView.IsExpandButtonVisibleProperty); } set { SetSource(NavigationPaneView.IsExpandButtonVisibleProperty, value); } }
		/// <summary>
		/// Setting this in a style only records a value for IsExpandedProperty. Whether the view
		/// then raises NavPaneExpandedChanging or NavPaneExpandedChanged is up to
		/// NavigationPaneView, not to this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpanded")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Boolean IsExpanded { get { return GetValue<System.Boolean>(NavigationPaneView.IsExpandedProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.IsExpandedProperty, value); } }
		/// <summary>
		/// Source form of IsExpanded; binding it lets outside state drive the pane's expanded flag
		/// through the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsExpanded")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Windows.Markup.MarkupExtension IsExpanded_Source { get { return GetSource_(NavigationPaneView.IsExpandedProperty); } set { SetSource(NavigationPaneView.IsExpandedProperty, value); } }
		/// <summary>
		/// Boolean OptionsView flag stored under IsOverflowPanelVisibleProperty. It is independent
		/// of OverflowPanelGroups, which is a separate hidden member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsOverflowPanelVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Boolean IsOverflowPanelVisible { get { return GetValue<System.Boolean>(NavigationPaneView.IsOverflowPanelVisibleProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.IsOverflowPanelVisibleProperty, value); } }
		/// <summary>
		/// Source form of IsOverflowPanelVisible.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsOverflowPanelVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Windows.Markup.MarkupExtension IsOverflowPanelVisible_Source { get { return GetSource_(NavigationPaneView.IsOverflowPanelVisibleProperty); } set { SetSource(NavigationPaneView.IsOverflowPanelVisibleProperty, value); } }
		/// <summary>
		/// No Category attribute, unlike the other visibility flags, so designers do not group it
		/// with them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsPopupOpen")]
		public System.Boolean IsPopupOpen { get { return GetValue<System.Boolean>(NavigationPaneView.IsPopupOpenProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.IsPopupOpenProperty, value); } }
		/// <summary>
		/// Source form of IsPopupOpen, keyed by IsPopupOpenProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsPopupOpen")]
		public System.Windows.Markup.MarkupExtension IsPopupOpen_Source { get { return GetSource_(NavigationPaneView.IsPopupOpenProperty); } set { SetSource(NavigationPaneView.IsPopupOpenProperty, value); } }
		/// <summary>
		/// Boolean OptionsView flag for IsSplitterVisibleProperty, read back through
		/// GetValue&lt;System.Boolean&gt;.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsSplitterVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Boolean IsSplitterVisible { get { return GetValue<System.Boolean>(NavigationPaneView.IsSplitterVisibleProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.IsSplitterVisibleProperty, value); } }
		/// <summary>
		/// Source form of IsSplitterVisible.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "IsSplitterVisible")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Windows.Markup.MarkupExtension IsSplitterVisible_Source { get { return GetSource_(NavigationPaneView.IsSplitterVisibleProperty); } set { SetSource(NavigationPaneView.IsSplitterVisibleProperty, value); } }
		/// <summary>
		/// Browsable(false) hides the member from designer property windows, and
		/// EditorBrowsable(Never) hides it from code completion. It still compiles and works when
		/// written by hand, so hiding is not a restriction.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroupCount")]
		public System.Int32 ItemsControlGroupCount { get { return GetValue<System.Int32>(NavigationPaneView.ItemsControlGroupCountProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ItemsControlGroupCountProperty, value); } }
		/// <summary>
		/// Hidden in the same two ways as its typed partner, so neither form of
		/// ItemsControlGroupCount appears in a designer.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroupCount")]
		public System.Windows.Markup.MarkupExtension ItemsControlGroupCount_Source { get { return GetSource_(NavigationPaneView.ItemsControlGroupCountProperty); } set { SetSource(NavigationPaneView.ItemsControlGroupCountProperty, value); } }
		/// <summary>
		/// The setter replaces which ReadOnlyObservableCollection the property refers to. That
		/// collection type offers no Add or Remove, so its contents cannot be changed through this
		/// member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroups")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.NavBar.NavBarGroup> ItemsControlGroups { get { return GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.NavBar.NavBarGroup>>(NavigationPaneView.ItemsControlGroupsProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ItemsControlGroupsProperty, value); } }
		/// <summary>
		/// Source form of ItemsControlGroups, hidden like its partner.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemsControlGroups")]
		public System.Windows.Markup.MarkupExtension ItemsControlGroups_Source { get { return GetSource_(NavigationPaneView.ItemsControlGroupsProperty); } set { SetSource(NavigationPaneView.ItemsControlGroupsProperty, value); } }
		/// <summary>
		/// Takes a whole Style rather than a template, keyed by ItemVisualStyleInPopupProperty. It
		/// has no Category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemVisualStyleInPopup")]
		public System.Windows.Style ItemVisualStyleInPopup { get { return GetValue<System.Windows.Style>(NavigationPaneView.ItemVisualStyleInPopupProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ItemVisualStyleInPopupProperty, value); } }
		/// <summary>
		/// Source form of ItemVisualStyleInPopup; a resource reference suits a style defined in a
		/// resource dictionary.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "ItemVisualStyleInPopup")]
		public System.Windows.Markup.MarkupExtension ItemVisualStyleInPopup_Source { get { return GetSource_(NavigationPaneView.ItemVisualStyleInPopupProperty); } set { SetSource(NavigationPaneView.ItemVisualStyleInPopupProperty, value); } }
		/// <summary>
		/// A double passed unchecked to SetValue for MaxPopupWidthProperty. Limits or validation,
		/// if any, belong to NavigationPaneView.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "MaxPopupWidth")]
		public System.Double MaxPopupWidth { get { return GetValue<System.Double>(NavigationPaneView.MaxPopupWidthProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.MaxPopupWidthProperty, value); } }
		/// <summary>
		/// Source form of MaxPopupWidth.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "MaxPopupWidth")]
		public System.Windows.Markup.MarkupExtension MaxPopupWidth_Source { get { return GetSource_(NavigationPaneView.MaxPopupWidthProperty); } set { SetSource(NavigationPaneView.MaxPopupWidthProperty, value); } }
		/// <summary>
		/// An int with no range check here, so zero or negative counts reach SetValue as given.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "MaxVisibleGroupCount")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Int32 MaxVisibleGroupCount { get { return GetValue<System.Int32>(NavigationPaneView.MaxVisibleGroupCountProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.MaxVisibleGroupCountProperty, value); } }
		/// <summary>
		/// Source form of MaxVisibleGroupCount, under the same OptionsView category.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "MaxVisibleGroupCount")]
		[System.ComponentModel.Category("OptionsView")]
		public System.Windows.Markup.MarkupExtension MaxVisibleGroupCount_Source { get { return GetSource_(NavigationPaneView.MaxVisibleGroupCountProperty); } set { SetSource(NavigationPaneView.MaxVisibleGroupCountProperty, value); } }
		/// <summary>
		/// The overflow members form the same trio as the group-button ones: a ControlTemplate, a
		/// DataTemplate and a DataTemplateSelector, each under its own identifier.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.ControlTemplate OverflowGroupControlTemplate { get { return GetValue<System.Windows.Controls.ControlTemplate>(NavigationPaneView.OverflowGroupControlTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.OverflowGroupControlTemplateProperty, value); } }
		/// <summary>
		/// Source form of OverflowGroupControlTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupControlTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension OverflowGroupControlTemplate_Source { get { return GetSource_(NavigationPaneView.OverflowGroupControlTemplateProperty); } set { SetSource(NavigationPaneView.OverflowGroupControlTemplateProperty, value); } }
		/// <summary>
		/// DataTemplate for overflow groups, stored apart from the ControlTemplate above and the
		/// selector below.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.DataTemplate OverflowGroupTemplate { get { return GetValue<System.Windows.DataTemplate>(NavigationPaneView.OverflowGroupTemplateProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.OverflowGroupTemplateProperty, value); } }
		/// <summary>
		/// Source form of OverflowGroupTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplate")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension OverflowGroupTemplate_Source { get { return GetSource_(NavigationPaneView.OverflowGroupTemplateProperty); } set { SetSource(NavigationPaneView.OverflowGroupTemplateProperty, value); } }
		/// <summary>
		/// Chooses an overflow group template per item at run time. This class does not decide how
		/// it relates to OverflowGroupTemplate.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Controls.DataTemplateSelector OverflowGroupTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(NavigationPaneView.OverflowGroupTemplateSelectorProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.OverflowGroupTemplateSelectorProperty, value); } }
		/// <summary>
		/// Source form of OverflowGroupTemplateSelector.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowGroupTemplateSelector")]
		[System.ComponentModel.Category("Templates")]
		public System.Windows.Markup.MarkupExtension OverflowGroupTemplateSelector_Source { get { return GetSource_(NavigationPaneView.OverflowGroupTemplateSelectorProperty); } set { SetSource(NavigationPaneView.OverflowGroupTemplateSelectorProperty, value); } }
		/// <summary>
		/// Hidden from designers and code completion, like ItemsControlGroups. It holds a
		/// ReadOnlyObservableCollection of NavBarGroup whose contents cannot be edited through this
		/// member.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowPanelGroups")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.NavBar.NavBarGroup> OverflowPanelGroups { get { return GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.NavBar.NavBarGroup>>(NavigationPaneView.OverflowPanelGroupsProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.OverflowPanelGroupsProperty, value); } }
		/// <summary>
		/// Source form of OverflowPanelGroups, hidden the same way.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "OverflowPanelGroups")]
		public System.Windows.Markup.MarkupExtension OverflowPanelGroups_Source { get { return GetSource_(NavigationPaneView.OverflowPanelGroupsProperty); } set { SetSource(NavigationPaneView.OverflowPanelGroupsProperty, value); } }
		/// <summary>
		/// An int delay with no unit or range enforced here. The value goes to SetValue for
		/// PeekFormHideDelayProperty as given, negatives included.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormHideDelay")]
		public System.Int32 PeekFormHideDelay { get { return GetValue<System.Int32>(NavigationPaneView.PeekFormHideDelayProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.PeekFormHideDelayProperty, value); } }
		/// <summary>
		/// Source form of PeekFormHideDelay.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormHideDelay")]
		public System.Windows.Markup.MarkupExtension PeekFormHideDelay_Source { get { return GetSource_(NavigationPaneView.PeekFormHideDelayProperty); } set { SetSource(NavigationPaneView.PeekFormHideDelayProperty, value); } }
		/// <summary>
		/// Counterpart of PeekFormHideDelay under its own identifier, so the show and hide delays
		/// can be set independently.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowDelay")]
		public System.Int32 PeekFormShowDelay { get { return GetValue<System.Int32>(NavigationPaneView.PeekFormShowDelayProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.PeekFormShowDelayProperty, value); } }
		/// <summary>
		/// Source form of PeekFormShowDelay.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowDelay")]
		public System.Windows.Markup.MarkupExtension PeekFormShowDelay_Source { get { return GetSource_(NavigationPaneView.PeekFormShowDelayProperty); } set { SetSource(NavigationPaneView.PeekFormShowDelayProperty, value); } }
		/// <summary>
		/// Typed by DevExpress.Xpf.NavBar.PeekFormShowMode, again named in full and matching the
		/// member name.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowMode")]
		public DevExpress.Xpf.NavBar.PeekFormShowMode PeekFormShowMode { get { return GetValue<DevExpress.Xpf.NavBar.PeekFormShowMode>(NavigationPaneView.PeekFormShowModeProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.PeekFormShowModeProperty, value); } }
		/// <summary>
		/// Source form of PeekFormShowMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "PeekFormShowMode")]
		public System.Windows.Markup.MarkupExtension PeekFormShowMode_Source { get { return GetSource_(NavigationPaneView.PeekFormShowModeProperty); } set { SetSource(NavigationPaneView.PeekFormShowModeProperty, value); } }
		/// <summary>
		/// Typed as DevExpress.Xpf.NavBar.Element and keyed by ElementProperty. It has no Category
		/// attribute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "Element")]
		public DevExpress.Xpf.NavBar.Element Element { get { return GetValue<DevExpress.Xpf.NavBar.Element>(NavigationPaneView.ElementProperty, typeof(NavigationPaneView)); } set { SetValue(NavigationPaneView.ElementProperty, value); } }
		/// <summary>
		/// Source form of Element.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "Element")]
		public System.Windows.Markup.MarkupExtension Element_Source { get { return GetSource_(NavigationPaneView.ElementProperty); } set { SetSource(NavigationPaneView.ElementProperty, value); } }
		/// <summary>
		/// Add and remove pass the handler to AddHandler and RemoveHandler with the view's event
		/// identifier instead of keeping a delegate field. This class therefore holds no handler
		/// list and never raises the event itself.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "NavPaneExpandedChanged")]
		public event DevExpress.Xpf.NavBar.NavPaneExpandedChangedEventHandler NavPaneExpandedChanged { add { AddHandler(NavigationPaneView.NavPaneExpandedChangedEvent, value); } remove { RemoveHandler(NavigationPaneView.NavPaneExpandedChangedEvent, value); } }
		/// <summary>
		/// Registers handlers the same way as NavPaneExpandedChanged, but under
		/// NavPaneExpandedChangingEvent and with its own handler type. A handler for one event
		/// cannot be attached to the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(NavigationPaneView), "NavPaneExpandedChanging")]
		public event DevExpress.Xpf.NavBar.NavPaneExpandedChangingEventHandler NavPaneExpandedChanging { add { AddHandler(NavigationPaneView.NavPaneExpandedChangingEvent, value); } remove { RemoveHandler(NavigationPaneView.NavPaneExpandedChangingEvent, value); } }

	}

}
