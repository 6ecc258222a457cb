/*
 * Exposes dependency properties of the docking LayoutGroup and AutoHideGroup controls as typed CLR
 * properties on style and trigger objects, so markup can set them by name with their real types.
 * Each wrapper getter passes the control's static dependency property field and the owner type to
 * the inherited GetValue<T>. Each setter passes the same field and the new value to SetValue. None
 * of the three classes declares fields of its own. AutoHideGroupStyle pairs each value with a
 * MarkupExtension-typed _Source member that goes through GetSource_ and SetSource on the same
 * field. AutoHideGroupTriggerExtension inherits the whole LayoutGroup set and adds the auto-hide
 * members on top.
 */
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Layout.Core;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
namespace DevExpress.Xpf.Docking.TypedStyles {
	/// <summary>
	/// Trigger extension whose own members all address LayoutGroup fields. It also carries whatever
	/// BaseLayoutItemTriggerExtension declares, and AutoHideGroupTriggerExtension below derives
	/// from it, so a member added here also appears on auto-hide triggers.
	/// </summary>
	public class LayoutGroupTriggerExtension : BaseLayoutItemTriggerExtension {
		/// <summary>
		/// Every member of this class follows the same pattern, so new wrappers should copy it. The
		/// getter passes both the LayoutGroup field and typeof(LayoutGroup), while the setter
		/// passes only the field and value. The generic argument always equals the wrapper's
		/// declared type. The description attribute repeats the owner type and the wrapper's name
		/// as a string, so renaming the property leaves that string unchanged unless it is edited
		/// too.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "AllowExpand")]
		[Category("Behavior")]
		public Boolean AllowExpand { get { return GetValue<Boolean>(LayoutGroup.AllowExpandProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.AllowExpandProperty, value); } }
		/// <summary>
		/// The type is Nullable&lt;Boolean&gt;, so this wrapper can carry null as well as true and
		/// false. A null assignment goes to SetValue unchanged. ControlItemsHost and HasAccent use
		/// the same three-state shape.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "AllowSplitters")]
		public Nullable<Boolean> AllowSplitters { get { return GetValue<Nullable<Boolean>>(LayoutGroup.AllowSplittersProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.AllowSplittersProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "AutoScrollOnOverflow")]
		public AutoScrollOnOverflow AutoScrollOnOverflow { get { return GetValue<AutoScrollOnOverflow>(LayoutGroup.AutoScrollOnOverflowProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.AutoScrollOnOverflowProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "CaptionOrientation")]
		[Category("Caption")]
		public System.Windows.Controls.Orientation CaptionOrientation { get { return GetValue<System.Windows.Controls.Orientation>(LayoutGroup.CaptionOrientationProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.CaptionOrientationProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "ControlItemsHost")]
		public Nullable<Boolean> ControlItemsHost { get { return GetValue<Nullable<Boolean>>(LayoutGroup.ControlItemsHostProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ControlItemsHostProperty, value); } }
		/// <summary>
		/// Obsolete makes the compiler warn on uses from code, and Browsable(false) plus
		/// EditorBrowsableState.Never hide it from property grids and IntelliSense. The accessors
		/// still forward to GetValue and SetValue with DestroyContentOnTabSwitchingProperty, so
		/// existing assignments are not ignored. The replacement named in the message is wrapped
		/// further down as TabContentCacheMode.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "DestroyContentOnTabSwitching")]
		[Category("Behavior")]
		[Browsable(false), Obsolete("Use the TabContentCacheMode property instead."), EditorBrowsable(EditorBrowsableState.Never)]
		public Boolean DestroyContentOnTabSwitching { get { return GetValue<Boolean>(LayoutGroup.DestroyContentOnTabSwitchingProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.DestroyContentOnTabSwitchingProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "DestroyOnClosingChildren")]
		[Category("Behavior")]
		public Boolean DestroyOnClosingChildren { get { return GetValue<Boolean>(LayoutGroup.DestroyOnClosingChildrenProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.DestroyOnClosingChildrenProperty, value); } }
		/// <summary>
		/// DockItemInterval, LayoutGroupInterval and LayoutItemInterval are plain Double wrappers
		/// with no range check. Negative, NaN or infinite values are passed to SetValue as given.
		/// Their Actual counterparts further down wrap separate dependency property fields.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "DockItemInterval")]
		[Category("Layout")]
		public Double DockItemInterval { get { return GetValue<Double>(LayoutGroup.DockItemIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.DockItemIntervalProperty, value); } }
		/// <summary>
		/// Expanded and the IsExpanded wrapper further down use two different fields. Setting one
		/// through this class does not touch the other's wrapper.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "Expanded")]
		public Boolean Expanded { get { return GetValue<Boolean>(LayoutGroup.ExpandedProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ExpandedProperty, value); } }
		[Category("TabHeader")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "FixedMultiLineTabHeaders")]
		public Boolean FixedMultiLineTabHeaders { get { return GetValue<Boolean>(LayoutGroup.FixedMultiLineTabHeadersProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.FixedMultiLineTabHeadersProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "GroupBorderStyle")]
		[Category("Content")]
		public GroupBorderStyle GroupBorderStyle { get { return GetValue<GroupBorderStyle>(LayoutGroup.GroupBorderStyleProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.GroupBorderStyleProperty, value); } }
		/// <summary>
		/// GroupTemplate, GroupTemplateSelector and ActualGroupTemplateSelector each wrap their own
		/// field. Nothing in this class picks between them; each assignment simply reaches its own
		/// property.
		/// </summary>
		[Category("Content")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "GroupTemplate")]
		public System.Windows.DataTemplate GroupTemplate { get { return GetValue<System.Windows.DataTemplate>(LayoutGroup.GroupTemplateProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.GroupTemplateProperty, value); } }
		[Category("Content")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "GroupTemplateSelector")]
		public DataTemplateSelector GroupTemplateSelector { get { return GetValue<DataTemplateSelector>(LayoutGroup.GroupTemplateSelectorProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.GroupTemplateSelectorProperty, value); } }
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "HasAccent")]
		public Nullable<Boolean> HasAccent { get { return GetValue<Nullable<Boolean>>(LayoutGroup.HasAccentProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.HasAccentProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemCaptionTemplate")]
		public System.Windows.DataTemplate ItemCaptionTemplate { get { return GetValue<System.Windows.DataTemplate>(LayoutGroup.ItemCaptionTemplateProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemCaptionTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemCaptionTemplateSelector")]
		public DataTemplateSelector ItemCaptionTemplateSelector { get { return GetValue<DataTemplateSelector>(LayoutGroup.ItemCaptionTemplateSelectorProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemCaptionTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemContentTemplate")]
		public System.Windows.DataTemplate ItemContentTemplate { get { return GetValue<System.Windows.DataTemplate>(LayoutGroup.ItemContentTemplateProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemContentTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemContentTemplateSelector")]
		public DataTemplateSelector ItemContentTemplateSelector { get { return GetValue<DataTemplateSelector>(LayoutGroup.ItemContentTemplateSelectorProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemContentTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemsAppearance")]
		[Category("Caption")]
		public Appearance ItemsAppearance { get { return GetValue<Appearance>(LayoutGroup.ItemsAppearanceProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemsAppearanceProperty, value); } }
		/// <summary>
		/// The non-generic IEnumerable type lets any collection be assigned. The wrapper hands the
		/// reference to SetValue without copying or enumerating it.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemsSource")]
		public IEnumerable ItemsSource { get { return GetValue<IEnumerable>(LayoutGroup.ItemsSourceProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ItemStyle")]
		public System.Windows.Style ItemStyle { get { return GetValue<System.Windows.Style>(LayoutGroup.ItemStyleProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ItemStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "LastChildFill")]
		public Boolean LastChildFill { get { return GetValue<Boolean>(LayoutGroup.LastChildFillProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.LastChildFillProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "LayoutGroupInterval")]
		[Category("Layout")]
		public Double LayoutGroupInterval { get { return GetValue<Double>(LayoutGroup.LayoutGroupIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.LayoutGroupIntervalProperty, value); } }
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "LayoutItemInterval")]
		public Double LayoutItemInterval { get { return GetValue<Double>(LayoutGroup.LayoutItemIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.LayoutItemIntervalProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "Orientation")]
		[Category("Layout")]
		public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(LayoutGroup.OrientationProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.OrientationProperty, value); } }
		/// <summary>
		/// No bounds check happens here: a negative index or one past the last tab, for example 5
		/// on a three-tab group, is forwarded to SetValue unchanged.
		/// </summary>
		[Category("TabHeader")]
		[DXTypedStyleDescription(typeof(LayoutGroup), "SelectedTabIndex")]
		public Int32 SelectedTabIndex { get { return GetValue<Int32>(LayoutGroup.SelectedTabIndexProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.SelectedTabIndexProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "SelectionOnTabRemoval")]
		public SelectionOnTabRemoval SelectionOnTabRemoval { get { return GetValue<SelectionOnTabRemoval>(LayoutGroup.SelectionOnTabRemovalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.SelectionOnTabRemovalProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ShowTabHeaders")]
		public Boolean ShowTabHeaders { get { return GetValue<Boolean>(LayoutGroup.ShowTabHeadersProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ShowTabHeadersProperty, value); } }
		/// <summary>
		/// This is the property the Obsolete message on DestroyContentOnTabSwitching points to.
		/// Both wrappers remain in the class and address separate fields.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabContentCacheMode")]
		[Category("Behavior")]
		public TabContentCacheMode TabContentCacheMode { get { return GetValue<TabContentCacheMode>(LayoutGroup.TabContentCacheModeProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabContentCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderLayoutType")]
		[Category("TabHeader")]
		public TabHeaderLayoutType TabHeaderLayoutType { get { return GetValue<TabHeaderLayoutType>(LayoutGroup.TabHeaderLayoutTypeProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderLayoutTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeadersAutoFill")]
		[Category("TabHeader")]
		public Boolean TabHeadersAutoFill { get { return GetValue<Boolean>(LayoutGroup.TabHeadersAutoFillProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeadersAutoFillProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabItemContainerStyle")]
		public System.Windows.Style TabItemContainerStyle { get { return GetValue<System.Windows.Style>(LayoutGroup.TabItemContainerStyleProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabItemContainerStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabItemContainerStyleSelector")]
		public System.Windows.Controls.StyleSelector TabItemContainerStyleSelector { get { return GetValue<System.Windows.Controls.StyleSelector>(LayoutGroup.TabItemContainerStyleSelectorProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabItemContainerStyleSelectorProperty, value); } }
		/// <summary>
		/// This wrapper and the other Actual members are hidden from designers with
		/// Browsable(false). They still have public setters that forward to SetValue like every
		/// other member here.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "ActualDockItemInterval")]
		[Browsable(false)]
		public Double ActualDockItemInterval { get { return GetValue<Double>(LayoutGroup.ActualDockItemIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ActualDockItemIntervalProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ActualGroupTemplateSelector")]
		[Browsable(false)]
		public DataTemplateSelector ActualGroupTemplateSelector { get { return GetValue<DataTemplateSelector>(LayoutGroup.ActualGroupTemplateSelectorProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ActualGroupTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ActualLayoutGroupInterval")]
		[Browsable(false)]
		public Double ActualLayoutGroupInterval { get { return GetValue<Double>(LayoutGroup.ActualLayoutGroupIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ActualLayoutGroupIntervalProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "ActualLayoutItemInterval")]
		[Browsable(false)]
		public Double ActualLayoutItemInterval { get { return GetValue<Double>(LayoutGroup.ActualLayoutItemIntervalProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.ActualLayoutItemIntervalProperty, value); } }
		/// <summary>
		/// HasSingleItem, HasVisibleItems, IsAnimated and IsExpanded are exposed with getters and
		/// setters exactly like the configurable options above. The wrapper itself does not
		/// distinguish them from options.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "HasSingleItem")]
		public Boolean HasSingleItem { get { return GetValue<Boolean>(LayoutGroup.HasSingleItemProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.HasSingleItemProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "HasVisibleItems")]
		public Boolean HasVisibleItems { get { return GetValue<Boolean>(LayoutGroup.HasVisibleItemsProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.HasVisibleItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "IsAnimated")]
		public Boolean IsAnimated { get { return GetValue<Boolean>(LayoutGroup.IsAnimatedProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.IsAnimatedProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "IsExpanded")]
		public Boolean IsExpanded { get { return GetValue<Boolean>(LayoutGroup.IsExpandedProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.IsExpandedProperty, value); } }
		/// <summary>
		/// Hidden from both designers and IntelliSense, yet still readable and writable through the
		/// same GetValue and SetValue pair.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "IsLayoutRoot")]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public Boolean IsLayoutRoot { get { return GetValue<Boolean>(LayoutGroup.IsLayoutRootProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.IsLayoutRootProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "IsSplittersEnabled")]
		public Boolean IsSplittersEnabled { get { return GetValue<Boolean>(LayoutGroup.IsSplittersEnabledProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.IsSplittersEnabledProperty, value); } }
		/// <summary>
		/// Typed as BaseLayoutItem, so only that type or a subclass can be assigned at compile
		/// time. A null reference is passed through unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "SelectedItem")]
		public BaseLayoutItem SelectedItem { get { return GetValue<BaseLayoutItem>(LayoutGroup.SelectedItemProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.SelectedItemProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderCanScrollNext")]
		public Boolean TabHeaderCanScrollNext { get { return GetValue<Boolean>(LayoutGroup.TabHeaderCanScrollNextProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderCanScrollNextProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderCanScrollPrev")]
		public Boolean TabHeaderCanScrollPrev { get { return GetValue<Boolean>(LayoutGroup.TabHeaderCanScrollPrevProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderCanScrollPrevProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderHasScroll")]
		public Boolean TabHeaderHasScroll { get { return GetValue<Boolean>(LayoutGroup.TabHeaderHasScrollProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderHasScrollProperty, value); } }
		/// <summary>
		/// TabHeaderMaxScrollIndex and TabHeaderScrollIndex are independent Int32 wrappers. Nothing
		/// here keeps the scroll index within zero and the maximum; for example, a scroll index of
		/// 7 with a maximum of 3 is forwarded as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderMaxScrollIndex")]
		public Int32 TabHeaderMaxScrollIndex { get { return GetValue<Int32>(LayoutGroup.TabHeaderMaxScrollIndexProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderMaxScrollIndexProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "TabHeaderScrollIndex")]
		public Int32 TabHeaderScrollIndex { get { return GetValue<Int32>(LayoutGroup.TabHeaderScrollIndexProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.TabHeaderScrollIndexProperty, value); } }
		[DXTypedStyleDescription(typeof(LayoutGroup), "VisiblePagesCount")]
		public Int32 VisiblePagesCount { get { return GetValue<Int32>(LayoutGroup.VisiblePagesCountProperty, typeof(LayoutGroup)); } set { SetValue(LayoutGroup.VisiblePagesCountProperty, value); } }
	}
	/// <summary>
	/// Style class for AutoHideGroup built on LayoutGroupStyle. It adds one method override and six
	/// value pairs, each pair consisting of a typed member and a MarkupExtension-typed _Source
	/// member.
	/// </summary>
	public class AutoHideGroupStyle : LayoutGroupStyle {
		/// <summary>
		/// Overrides the base hook so this style reports AutoHideGroup, not the type the base class
		/// would report, as its target type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(AutoHideGroup);
		}
		/// <summary>
		/// System.Windows.Size is a struct, so this wrapper never carries null. A value is always
		/// passed to SetValue, and the getter is typed to return a Size.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSize")]
		[Category("Layout")]
		public System.Windows.Size AutoHideSize { get { return GetValue<System.Windows.Size>(AutoHideGroup.AutoHideSizeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideSizeProperty, value); } }
		/// <summary>
		/// Typed as MarkupExtension, so a markup extension can be assigned here where the typed
		/// AutoHideSize member would need a literal Size. Both members of the pair address
		/// AutoHideSizeProperty. GetSource_ takes only the field, with no owner type. The
		/// description attribute names AutoHideSize rather than AutoHideSize_Source, which every
		/// _Source member repeats for its typed twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSize")]
		[Category("Layout")]
		public MarkupExtension AutoHideSize_Source { get { return GetSource_(AutoHideGroup.AutoHideSizeProperty); } set { SetSource(AutoHideGroup.AutoHideSizeProperty, value); } }
		/// <summary>
		/// Plain Int32 with no range check. Zero or negative speeds are forwarded to SetValue
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSpeed")]
		public Int32 AutoHideSpeed { get { return GetValue<Int32>(AutoHideGroup.AutoHideSpeedProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideSpeedProperty, value); } }
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSpeed")]
		public MarkupExtension AutoHideSpeed_Source { get { return GetSource_(AutoHideGroup.AutoHideSpeedProperty); } set { SetSource(AutoHideGroup.AutoHideSpeedProperty, value); } }
		/// <summary>
		/// Uses the WPF Dock enumeration, whose values are Left, Top, Right and Bottom. The _Source
		/// twin that follows reaches the same DockTypeProperty field.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(AutoHideGroup), "DockType")]
		public System.Windows.Controls.Dock DockType { get { return GetValue<System.Windows.Controls.Dock>(AutoHideGroup.DockTypeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.DockTypeProperty, value); } }
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(AutoHideGroup), "DockType")]
		public MarkupExtension DockType_Source { get { return GetSource_(AutoHideGroup.DockTypeProperty); } set { SetSource(AutoHideGroup.DockTypeProperty, value); } }
		/// <summary>
		/// AutoHideType and its _Source twin both address AutoHideTypeProperty on AutoHideGroup,
		/// following the same pairing as AutoHideSize.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideType")]
		public AutoHideType AutoHideType { get { return GetValue<AutoHideType>(AutoHideGroup.AutoHideTypeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideType")]
		public MarkupExtension AutoHideType_Source { get { return GetSource_(AutoHideGroup.AutoHideTypeProperty); } set { SetSource(AutoHideGroup.AutoHideTypeProperty, value); } }
		/// <summary>
		/// Boolean wrapper with the standard pairing. IsAutoHideCenter_Source below addresses the
		/// same IsAutoHideCenterProperty field.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "IsAutoHideCenter")]
		public Boolean IsAutoHideCenter { get { return GetValue<Boolean>(AutoHideGroup.IsAutoHideCenterProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.IsAutoHideCenterProperty, value); } }
		[DXTypedStyleDescription(typeof(AutoHideGroup), "IsAutoHideCenter")]
		public MarkupExtension IsAutoHideCenter_Source { get { return GetSource_(AutoHideGroup.IsAutoHideCenterProperty); } set { SetSource(AutoHideGroup.IsAutoHideCenterProperty, value); } }
		/// <summary>
		/// Uses the WPF SizeToContent enumeration, whose values are Manual, Width, Height and
		/// WidthAndHeight. It is the last typed and _Source pair in this style.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "SizeToContent")]
		public System.Windows.SizeToContent SizeToContent { get { return GetValue<System.Windows.SizeToContent>(AutoHideGroup.SizeToContentProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.SizeToContentProperty, value); } }
		[DXTypedStyleDescription(typeof(AutoHideGroup), "SizeToContent")]
		public MarkupExtension SizeToContent_Source { get { return GetSource_(AutoHideGroup.SizeToContentProperty); } set { SetSource(AutoHideGroup.SizeToContentProperty, value); } }
	}
	/// <summary>
	/// Trigger extension for AutoHideGroup. It inherits every LayoutGroup wrapper from
	/// LayoutGroupTriggerExtension and repeats the six auto-hide values from AutoHideGroupStyle
	/// without their _Source twins, so markup extensions cannot be assigned to them through this
	/// class.
	/// </summary>
	public class AutoHideGroupTriggerExtension : LayoutGroupTriggerExtension {
		/// <summary>
		/// The getters in this class pass typeof(AutoHideGroup) to GetValue, while the inherited
		/// members keep passing typeof(LayoutGroup). The dependency property fields are the same
		/// ones that AutoHideGroupStyle wraps.
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSize")]
		public System.Windows.Size AutoHideSize { get { return GetValue<System.Windows.Size>(AutoHideGroup.AutoHideSizeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideSizeProperty, value); } }
		/// <summary>
		/// Int32 forwarded without validation, matching the style class's AutoHideSpeed wrapper.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideSpeed")]
		public Int32 AutoHideSpeed { get { return GetValue<Int32>(AutoHideGroup.AutoHideSpeedProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideSpeedProperty, value); } }
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(AutoHideGroup), "DockType")]
		public System.Windows.Controls.Dock DockType { get { return GetValue<System.Windows.Controls.Dock>(AutoHideGroup.DockTypeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.DockTypeProperty, value); } }
		/// <summary>
		/// Wraps AutoHideTypeProperty with the same getter and setter shape as the other members in
		/// this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "AutoHideType")]
		public AutoHideType AutoHideType { get { return GetValue<AutoHideType>(AutoHideGroup.AutoHideTypeProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.AutoHideTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(AutoHideGroup), "IsAutoHideCenter")]
		public Boolean IsAutoHideCenter { get { return GetValue<Boolean>(AutoHideGroup.IsAutoHideCenterProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.IsAutoHideCenterProperty, value); } }
		/// <summary>
		/// Last of the six auto-hide wrappers. Like the others here, it uses only the typed
		/// GetValue and SetValue pair and has no _Source counterpart.
		/// </summary>
		[DXTypedStyleDescription(typeof(AutoHideGroup), "SizeToContent")]
		public System.Windows.SizeToContent SizeToContent { get { return GetValue<System.Windows.SizeToContent>(AutoHideGroup.SizeToContentProperty, typeof(AutoHideGroup)); } set { SetValue(AutoHideGroup.SizeToContentProperty, value); } }
	}
}
