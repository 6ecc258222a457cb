/*
 * Exposes the dependency properties of NavBarGroup as typed CLR properties on a class derived from
 * DXFrameworkContentElementTriggerExtension. Every property follows one pattern. The getter calls
 * the inherited GetValue<T>, passing the matching NavBarGroup dependency property and
 * typeof(NavBarGroup). The setter calls the inherited SetValue with that same dependency property
 * and the incoming value. The class declares no fields or methods of its own, so what a read or
 * write actually does depends on the base class.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.TypedStyles;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using DevExpress.Xpf.Core.Native;
using System.Windows.Input;
using System.Windows.Media;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.Bars;
using System.Windows.Controls;
using DevExpress.Xpf.Accordion;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.Accordion.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.NavBar.TypedStyles {
    /// <summary>
    /// Each property pairs a DXTypedStyleDescription attribute with a getter and setter. The
    /// attribute carries typeof(NavBarGroup) and a string equal to the property's own name. The
    /// getter and setter both refer to the NavBarGroup field with that name plus the "Property"
    /// suffix. To add a member, copy all three parts and keep the name, the string and the field in
    /// step, because nothing in this class checks that they agree.
    /// </summary>
    public class NavBarGroupTriggerExtension :DXFrameworkContentElementTriggerExtension {
        /// <summary>
        /// The generic argument in each getter is the same type as the CLR property it backs. Here
        /// that is ControlTemplate, the type GroupHeaderTemplate also uses, whereas HeaderTemplate,
        /// ContentTemplate, ItemTemplate and Template are DataTemplate. Changing a property's type
        /// therefore means changing the type argument in its getter as well.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualGroupHeaderTemplate"), Category("Templates")]
        public System.Windows.Controls.ControlTemplate ActualGroupHeaderTemplate { get { return GetValue <System.Windows.Controls.ControlTemplate>(NavBarGroup.ActualGroupHeaderTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualGroupHeaderTemplateProperty, value); } }
        /// <summary>
        /// Typed as the concrete ObservableCollection&lt;NavBarItem&gt;, while the
        /// CollapsedNavPaneItemsSource that follows takes any IEnumerable. Both read and write
        /// separate NavBarGroup properties, and this class does not link one to the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItems")]
        public System.Collections.ObjectModel.ObservableCollection<NavBarItem> CollapsedNavPaneItems { get { return GetValue <System.Collections.ObjectModel.ObservableCollection<NavBarItem>>(NavBarGroup.CollapsedNavPaneItemsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneItemsProperty, value); } }
        /// <summary>
        /// Accepts any IEnumerable, including null for this reference type. The setter passes the
        /// sequence to SetValue without enumerating or inspecting it.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsSource")]
        public System.Collections.IEnumerable CollapsedNavPaneItemsSource { get { return GetValue <System.Collections.IEnumerable>(NavBarGroup.CollapsedNavPaneItemsSourceProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneItemsSourceProperty, value); } }
        /// <summary>
        /// CollapsedNavPaneItemsStyle opens a Style, DataTemplate and DataTemplateSelector trio for
        /// collapsed navigation pane items. The same trio shape repeats for items (ItemStyle,
        /// ItemTemplate, ItemTemplateSelector). Each member of a trio reads and writes its own
        /// NavBarGroup property.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsStyle")]
        public System.Windows.Style CollapsedNavPaneItemsStyle { get { return GetValue <System.Windows.Style>(NavBarGroup.CollapsedNavPaneItemsStyleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneItemsStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplate")]
        public System.Windows.DataTemplate CollapsedNavPaneItemsTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.CollapsedNavPaneItemsTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneItemsTemplateProperty, value); } }
        /// <summary>
        /// A DataTemplateSelector sits beside each DataTemplate property here and further down.
        /// Each is stored under its own dependency property, so setting one does not change the
        /// other through this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector CollapsedNavPaneItemsTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed as object, unlike SelectedItem further down, which is typed NavBarItem. Any value
        /// passes through this setter, and its type is not checked here.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneSelectedItem")]
        public object CollapsedNavPaneSelectedItem { get { return GetValue <object>(NavBarGroup.CollapsedNavPaneSelectedItemProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CollapsedNavPaneSelectedItemProperty, value); } }
        /// <summary>
        /// Command, CommandParameter and CommandTarget follow the WPF command triple of ICommand,
        /// an object parameter and an IInputElement target. Each is wrapped separately, so
        /// assigning one leaves the other two as they were.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "Command")]
        public System.Windows.Input.ICommand Command { get { return GetValue <System.Windows.Input.ICommand>(NavBarGroup.CommandProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CommandProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandParameter")]
        public object CommandParameter { get { return GetValue <object>(NavBarGroup.CommandParameterProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CommandParameterProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandTarget")]
        public System.Windows.IInputElement CommandTarget { get { return GetValue <System.Windows.IInputElement>(NavBarGroup.CommandTargetProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.CommandTargetProperty, value); } }
        /// <summary>
        /// Content and Header are typed object and carry Category("Data"). Category from
        /// System.ComponentModel only groups the property in designers' property grids and has no
        /// effect on the getter or setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "Content"), Category("Data")]
        public object Content { get { return GetValue <object>(NavBarGroup.ContentProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ContentProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ContentTemplate"), Category("Templates")]
        public System.Windows.DataTemplate ContentTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.ContentTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ContentTemplateProperty, value); } }
        /// <summary>
        /// The DisplayMode type also backs ItemDisplayMode further down. Group-level and item-level
        /// settings share their types but map to different NavBarGroup dependency properties. The
        /// same holds for FontSettings and ItemFontSettings, ImageSettings and ItemImageSettings,
        /// and LayoutSettings and ItemLayoutSettings.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplayMode")]
        public DisplayMode DisplayMode { get { return GetValue <DisplayMode>(NavBarGroup.DisplayModeProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.DisplayModeProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplaySource"), Category("Appearance")]
        public DisplaySource DisplaySource { get { return GetValue <DisplaySource>(NavBarGroup.DisplaySourceProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.DisplaySourceProperty, value); } }
        /// <summary>
        /// FontSettings is read with GetValue&lt;FontSettings&gt; against
        /// NavBarGroup.FontSettingsProperty. ActualFontSettings, near the end, uses the same type
        /// but a different dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "FontSettings")]
        public FontSettings FontSettings { get { return GetValue <FontSettings>(NavBarGroup.FontSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.FontSettingsProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupHeaderTemplate"), Category("Templates")]
        public System.Windows.Controls.ControlTemplate GroupHeaderTemplate { get { return GetValue <System.Windows.Controls.ControlTemplate>(NavBarGroup.GroupHeaderTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.GroupHeaderTemplateProperty, value); } }
        /// <summary>
        /// Typed Nullable&lt;ScrollMode&gt;, so null is a value this property can hold and return.
        /// ActualScrollMode near the end is a plain ScrollMode, and code moving values between the
        /// two must handle the null case.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupScrollMode"), Category("Appearance")]
        public System.Nullable<ScrollMode> GroupScrollMode { get { return GetValue <System.Nullable<ScrollMode>>(NavBarGroup.GroupScrollModeProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.GroupScrollModeProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "Header"), Category("Data")]
        public object Header { get { return GetValue <object>(NavBarGroup.HeaderProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.HeaderProperty, value); } }
        /// <summary>
        /// HeaderTemplate and HeaderTemplateSelector are both in the Templates category.
        /// ActualHeaderTemplateSelector near the end is a third, separate property of the same
        /// selector type.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplate"), Category("Templates")]
        public System.Windows.DataTemplate HeaderTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.HeaderTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.HeaderTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplateSelector"), Category("Templates")]
        public System.Windows.Controls.DataTemplateSelector HeaderTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.HeaderTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.HeaderTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSettings")]
        public ImageSettings ImageSettings { get { return GetValue <ImageSettings>(NavBarGroup.ImageSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ImageSettingsProperty, value); } }
        /// <summary>
        /// ImageSource and ImageSourceInNavPaneMenu are both System.Windows.Media.ImageSource but
        /// back different dependency properties. Setting one image does not fill the other through
        /// this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSource"), Category("Data")]
        public System.Windows.Media.ImageSource ImageSource { get { return GetValue <System.Windows.Media.ImageSource>(NavBarGroup.ImageSourceProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ImageSourceProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSourceInNavPaneMenu"), Category("Data")]
        public System.Windows.Media.ImageSource ImageSourceInNavPaneMenu { get { return GetValue <System.Windows.Media.ImageSource>(NavBarGroup.ImageSourceInNavPaneMenuProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ImageSourceInNavPaneMenuProperty, value); } }
        /// <summary>
        /// IsExpanded, IsVisible, NavigationPaneVisible, ActualIsVisible, AnimateGroupExpansion and
        /// IsActive are typed bool. They read with GetValue&lt;bool&gt;, so they can only return
        /// true or false.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsExpanded"), Category("Appearance")]
        public bool IsExpanded { get { return GetValue <bool>(NavBarGroup.IsExpandedProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.IsExpandedProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsVisible"), Category("Appearance")]
        public bool IsVisible { get { return GetValue <bool>(NavBarGroup.IsVisibleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.IsVisibleProperty, value); } }
        /// <summary>
        /// Uses the same DisplayMode type as the group-level DisplayMode property but maps to
        /// NavBarGroup.ItemDisplayModeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemDisplayMode")]
        public DisplayMode ItemDisplayMode { get { return GetValue <DisplayMode>(NavBarGroup.ItemDisplayModeProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemDisplayModeProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemFontSettings")]
        public FontSettings ItemFontSettings { get { return GetValue <FontSettings>(NavBarGroup.ItemFontSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemFontSettingsProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemImageSettings")]
        public ImageSettings ItemImageSettings { get { return GetValue <ImageSettings>(NavBarGroup.ItemImageSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemImageSettingsProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemLayoutSettings")]
        public LayoutSettings ItemLayoutSettings { get { return GetValue <LayoutSettings>(NavBarGroup.ItemLayoutSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemLayoutSettingsProperty, value); } }
        /// <summary>
        /// ItemsSource is a plain IEnumerable like CollapsedNavPaneItemsSource. No concrete item
        /// collection is exposed next to it here, unlike the CollapsedNavPaneItems pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemsSource")]
        public System.Collections.IEnumerable ItemsSource { get { return GetValue <System.Collections.IEnumerable>(NavBarGroup.ItemsSourceProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemsSourceProperty, value); } }
        /// <summary>
        /// ItemStyle has no Category attribute, while ItemVisualStyle and VisualStyle, which are
        /// also of type Style, are placed under Appearance. The two item style properties map to
        /// different dependency properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemStyle")]
        public System.Windows.Style ItemStyle { get { return GetValue <System.Windows.Style>(NavBarGroup.ItemStyleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplate"), Category("Templates")]
        public System.Windows.DataTemplate ItemTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.ItemTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplateSelector"), Category("Templates")]
        public System.Windows.Controls.DataTemplateSelector ItemTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.ItemTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemVisualStyle"), Category("Appearance")]
        public System.Windows.Style ItemVisualStyle { get { return GetValue <System.Windows.Style>(NavBarGroup.ItemVisualStyleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ItemVisualStyleProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "LayoutSettings")]
        public LayoutSettings LayoutSettings { get { return GetValue <LayoutSettings>(NavBarGroup.LayoutSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.LayoutSettingsProperty, value); } }
        /// <summary>
        /// NavigationPaneVisible is a bool in the Appearance category. It uses the same pattern as
        /// IsVisible but reads and writes NavBarGroup.NavigationPaneVisibleProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavigationPaneVisible"), Category("Appearance")]
        public bool NavigationPaneVisible { get { return GetValue <bool>(NavBarGroup.NavigationPaneVisibleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavigationPaneVisibleProperty, value); } }
        /// <summary>
        /// NavPaneGroupButtonTemplate and its selector, and NavPaneOverflowGroupTemplate and its
        /// selector, form two more template and selector pairs. The Actual-prefixed selectors near
        /// the end wrap further, distinct properties for the same two areas.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplate"), Category("Templates")]
        public System.Windows.DataTemplate NavPaneGroupButtonTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.NavPaneGroupButtonTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavPaneGroupButtonTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplateSelector"), Category("Templates")]
        public System.Windows.Controls.DataTemplateSelector NavPaneGroupButtonTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplate"), Category("Templates")]
        public System.Windows.DataTemplate NavPaneOverflowGroupTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.NavPaneOverflowGroupTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavPaneOverflowGroupTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplateSelector"), Category("Templates")]
        public System.Windows.Controls.DataTemplateSelector NavPaneOverflowGroupTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed ShowMode, an enum-style value distinct from DisplayMode and ScrollMode. Its getter
        /// passes ShowMode as the type argument.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneShowMode")]
        public ShowMode NavPaneShowMode { get { return GetValue <ShowMode>(NavBarGroup.NavPaneShowModeProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavPaneShowModeProperty, value); } }
        /// <summary>
        /// PeekFormTemplate and PeekFormTemplateSelector carry no Category attribute, unlike most
        /// template properties above. In a property grid they will not be grouped under Templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplate")]
        public System.Windows.DataTemplate PeekFormTemplate { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.PeekFormTemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.PeekFormTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector PeekFormTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.PeekFormTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.PeekFormTemplateSelectorProperty, value); } }
        /// <summary>
        /// Typed NavBarItem, so only NavBarItem instances or null can be assigned.
        /// CollapsedNavPaneSelectedItem, typed object, takes any value.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItem")]
        public NavBarItem SelectedItem { get { return GetValue <NavBarItem>(NavBarGroup.SelectedItemProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.SelectedItemProperty, value); } }
        /// <summary>
        /// SelectedItemIndex is an int stored under its own dependency property. This class does
        /// not keep it consistent with SelectedItem, and it does not range-check values such as
        /// negative numbers before calling SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItemIndex"), Category("Data")]
        public int SelectedItemIndex { get { return GetValue <int>(NavBarGroup.SelectedItemIndexProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.SelectedItemIndexProperty, value); } }
        /// <summary>
        /// Template is a DataTemplate, not the ControlTemplate used by GroupHeaderTemplate. Code
        /// assigning it must supply a DataTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "Template"), Category("Templates")]
        public System.Windows.DataTemplate Template { get { return GetValue <System.Windows.DataTemplate>(NavBarGroup.TemplateProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.TemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "VisualStyle"), Category("Appearance")]
        public System.Windows.Style VisualStyle { get { return GetValue <System.Windows.Style>(NavBarGroup.VisualStyleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.VisualStyleProperty, value); } }
        /// <summary>
        /// The Actual-prefixed properties from here through ActualVisualStyle use the same getter
        /// and setter pattern as every other member. This class gives them no read-only handling or
        /// special treatment.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualFontSettings")]
        public FontSettings ActualFontSettings { get { return GetValue <FontSettings>(NavBarGroup.ActualFontSettingsProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualFontSettingsProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualHeaderTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualHeaderTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.ActualHeaderTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualHeaderTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualIsVisible")]
        public bool ActualIsVisible { get { return GetValue <bool>(NavBarGroup.ActualIsVisibleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualIsVisibleProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualNavPaneGroupButtonTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualNavPaneGroupButtonTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.ActualNavPaneGroupButtonTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualNavPaneGroupButtonTemplateSelectorProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualNavPaneOverflowGroupTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ActualNavPaneOverflowGroupTemplateSelector { get { return GetValue <System.Windows.Controls.DataTemplateSelector>(NavBarGroup.ActualNavPaneOverflowGroupTemplateSelectorProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualNavPaneOverflowGroupTemplateSelectorProperty, value); } }
        /// <summary>
        /// This is the non-nullable counterpart in type to GroupScrollMode, and it reads with
        /// GetValue&lt;ScrollMode&gt;.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualScrollMode")]
        public ScrollMode ActualScrollMode { get { return GetValue <ScrollMode>(NavBarGroup.ActualScrollModeProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualScrollModeProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualVisualStyle")]
        public System.Windows.Style ActualVisualStyle { get { return GetValue <System.Windows.Style>(NavBarGroup.ActualVisualStyleProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.ActualVisualStyleProperty, value); } }
        /// <summary>
        /// Browsable(false) keeps the property out of designer property grids, and
        /// EditorBrowsable(Never) hides it from editor completion lists. It remains public and
        /// reachable from code and markup like the others.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "AnimateGroupExpansion"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public bool AnimateGroupExpansion { get { return GetValue <bool>(NavBarGroup.AnimateGroupExpansionProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.AnimateGroupExpansionProperty, value); } }
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsActive")]
        public bool IsActive { get { return GetValue <bool>(NavBarGroup.IsActiveProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.IsActiveProperty, value); } }
        /// <summary>
        /// NavBar is typed NavBarControl and maps to NavBarGroup.NavBarProperty. It follows the
        /// same get and set pattern as every other member of the class.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavBar")]
        public NavBarControl NavBar { get { return GetValue <NavBarControl>(NavBarGroup.NavBarProperty, typeof(NavBarGroup)); } set { SetValue(NavBarGroup.NavBarProperty, value); } }
    }
}
