/*
 * Exposes the NavBarGroup properties listed here as typed CLR properties on a style object, so a
 * NavBarGroup style can be built from named, typed members. GetTargetType names NavBarGroup, and
 * every getter passes that same type to the base-class GetValue as the owner. Each NavBarGroup
 * property appears as a pair. One member is typed: it reads with GetValue<T> and writes with
 * SetValue. Its _Source twin is typed as MarkupExtension: it reads with GetSource_ and writes with
 * SetSource. Both members are keyed by the same static dependency-property identifier on
 * NavBarGroup. The class declares no fields, so all storage and lookup go through base-class
 * methods keyed by those identifiers.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Markup;
using System.Windows.Media;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Core.Serialization;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.NavBar.TypedStyles {
    /// <summary>
    /// Adds no fields or constructors; every member is a thin accessor over base-class storage.
    /// Each pair must hold one rule: the typed member, its _Source twin and both
    /// DXTypedStyleDescription strings all name one NavBarGroup property. Adding a property
    /// therefore means adding both members, each passing the same identifier.
    /// </summary>
    public class NavBarGroupStyle : DXFrameworkContentElementStyle {
        /// <summary>
        /// Returns typeof(NavBarGroup), the same type every getter below passes to GetValue as the
        /// owner. Changing one without the other would leave the declared target and the owner used
        /// for reads naming different types.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof (NavBarGroup);
        }
        /// <summary>
        /// Reads and writes NavBarGroup.ActualGroupHeaderTemplateProperty as a ControlTemplate, the
        /// type argument given to GetValue&lt;T&gt;. Category("Templates") is the
        /// System.ComponentModel hint that groups the member in property browsers. The description
        /// attribute repeats the NavBarGroup property name as a plain string, so a rename must
        /// update that string by hand in both members of the pair.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualGroupHeaderTemplate")]
        [System.ComponentModel.Category("Templates")]
        public ControlTemplate ActualGroupHeaderTemplate {
            // The getter and setter pass the same identifier, so a ControlTemplate written through
            // the setter is stored under the key the getter reads. For example, assigning a
            // template and then reading it goes through ActualGroupHeaderTemplateProperty both
            // ways.
            get { return GetValue<ControlTemplate>(NavBarGroup.ActualGroupHeaderTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ActualGroupHeaderTemplateProperty, value); }
        }
        /// <summary>
        /// Markup twin of ActualGroupHeaderTemplate. Its type is MarkupExtension, the base of WPF's
        /// Binding, StaticResource and DynamicResource, so XAML can supply such an extension here
        /// instead of a concrete template. It is keyed by the identifier the typed member uses.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ActualGroupHeaderTemplate")]
        public System.Windows.Markup.MarkupExtension ActualGroupHeaderTemplate_Source {
            // GetSource_ and SetSource take only the identifier, with no owner type, unlike
            // GetValue, which is also given typeof(NavBarGroup).
            get { return GetSource_(NavBarGroup.ActualGroupHeaderTemplateProperty); }
            set { SetSource(NavBarGroup.ActualGroupHeaderTemplateProperty, value); }
        }
        /// <summary>
        /// Typed as ObservableCollection&lt;NavBarItem&gt;. The setter hands the collection
        /// reference straight to SetValue, and this class makes no copy of it. Neither member of
        /// this pair carries a Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItems")]
        public ObservableCollection<NavBarItem> CollapsedNavPaneItems {
            get { return GetValue<ObservableCollection<NavBarItem>>(NavBarGroup.CollapsedNavPaneItemsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneItemsProperty, value); }
        }
        /// <summary>
        /// Its description string is CollapsedNavPaneItems, the same as the typed member's, which
        /// ties the two members of the pair to one NavBarGroup property.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItems")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneItems_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneItemsProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneItemsProperty, value); }
        }
        /// <summary>
        /// Accepts any IEnumerable, a wider type than the ObservableCollection&lt;NavBarItem&gt; of
        /// CollapsedNavPaneItems. The two use separate identifiers, and nothing in this class keeps
        /// their values in step; each setter writes only its own key.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsSource")]
        public IEnumerable CollapsedNavPaneItemsSource {
            get { return GetValue<IEnumerable>(NavBarGroup.CollapsedNavPaneItemsSourceProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneItemsSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsSource")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneItemsSource_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneItemsSourceProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneItemsSourceProperty, value); }
        }
        /// <summary>
        /// Holds a System.Windows.Style, written fully qualified, as are the other Style-typed
        /// members: ItemStyle, ItemVisualStyle and VisualStyle.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsStyle")]
        public System.Windows.Style CollapsedNavPaneItemsStyle {
            get { return GetValue<System.Windows.Style>(NavBarGroup.CollapsedNavPaneItemsStyleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneItemsStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsStyle")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneItemsStyle_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneItemsStyleProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneItemsStyleProperty, value); }
        }
        /// <summary>
        /// CollapsedNavPaneItemsTemplate, a DataTemplate, and CollapsedNavPaneItemsTemplateSelector
        /// below are stored under separate identifiers. This setter writes only
        /// CollapsedNavPaneItemsTemplateProperty and leaves the selector's key untouched.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplate")]
        public DataTemplate CollapsedNavPaneItemsTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.CollapsedNavPaneItemsTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneItemsTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplate")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneItemsTemplate_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneItemsTemplateProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneItemsTemplateProperty, value); }
        }
        /// <summary>
        /// DataTemplateSelector counterpart of CollapsedNavPaneItemsTemplate, kept under its own
        /// identifier so a style may set the template, the selector, both or neither.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplateSelector")]
        public DataTemplateSelector CollapsedNavPaneItemsTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneItemsTemplateSelector")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneItemsTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneItemsTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Typed as object, unlike SelectedItem further down, which is typed NavBarItem.
        /// GetValue&lt;object&gt; therefore puts no item type on what is read back.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneSelectedItem")]
        public object CollapsedNavPaneSelectedItem {
            get { return GetValue<object>(NavBarGroup.CollapsedNavPaneSelectedItemProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CollapsedNavPaneSelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CollapsedNavPaneSelectedItem")]
        public System.Windows.Markup.MarkupExtension CollapsedNavPaneSelectedItem_Source {
            get { return GetSource_(NavBarGroup.CollapsedNavPaneSelectedItemProperty); }
            set { SetSource(NavBarGroup.CollapsedNavPaneSelectedItemProperty, value); }
        }
        /// <summary>
        /// Command, CommandParameter and CommandTarget use ICommand, object and IInputElement, the
        /// same three types WPF uses for command sources. Each is written under its own identifier,
        /// so a style may set any one of them alone.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "Command")]
        public ICommand Command {
            get { return GetValue<ICommand>(NavBarGroup.CommandProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "Command")]
        public System.Windows.Markup.MarkupExtension Command_Source {
            get { return GetSource_(NavBarGroup.CommandProperty); }
            set { SetSource(NavBarGroup.CommandProperty, value); }
        }
        /// <summary>
        /// Object-typed, so the setter passes any value, null included, on to SetValue without
        /// conversion.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandParameter")]
        public object CommandParameter {
            get { return GetValue<object>(NavBarGroup.CommandParameterProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandParameter")]
        public System.Windows.Markup.MarkupExtension CommandParameter_Source {
            get { return GetSource_(NavBarGroup.CommandParameterProperty); }
            set { SetSource(NavBarGroup.CommandParameterProperty, value); }
        }
        /// <summary>
        /// IInputElement is the WPF input interface implemented by UIElement, ContentElement and
        /// UIElement3D, so an element of any of those kinds can be assigned here.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandTarget")]
        public IInputElement CommandTarget {
            get { return GetValue<IInputElement>(NavBarGroup.CommandTargetProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.CommandTargetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "CommandTarget")]
        public System.Windows.Markup.MarkupExtension CommandTarget_Source {
            get { return GetSource_(NavBarGroup.CommandTargetProperty); }
            set { SetSource(NavBarGroup.CommandTargetProperty, value); }
        }
        /// <summary>
        /// Content is object-typed and grouped under Data. It pairs with ContentTemplate below, a
        /// DataTemplate grouped under Templates; the two use separate identifiers.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "Content")]
        public object Content {
            get { return GetValue<object>(NavBarGroup.ContentProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ContentProperty, value); }
        }
        /// <summary>
        /// Lets a binding or resource reference supply Content, stored under ContentProperty
        /// through SetSource rather than SetValue.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "Content")]
        public System.Windows.Markup.MarkupExtension Content_Source {
            get { return GetSource_(NavBarGroup.ContentProperty); }
            set { SetSource(NavBarGroup.ContentProperty, value); }
        }
        /// <summary>
        /// DataTemplate for Content, grouped under Templates like the other template-typed members
        /// that carry a Category.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ContentTemplate")]
        public DataTemplate ContentTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.ContentTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ContentTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ContentTemplate")]
        public System.Windows.Markup.MarkupExtension ContentTemplate_Source {
            get { return GetSource_(NavBarGroup.ContentTemplateProperty); }
            set { SetSource(NavBarGroup.ContentTemplateProperty, value); }
        }
        /// <summary>
        /// DisplayMode here and ItemDisplayMode further down share the DisplayMode type but write
        /// different identifiers: DisplayModeProperty and ItemDisplayModeProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplayMode")]
        public DisplayMode DisplayMode {
            get { return GetValue<DisplayMode>(NavBarGroup.DisplayModeProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.DisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplayMode")]
        public System.Windows.Markup.MarkupExtension DisplayMode_Source {
            get { return GetSource_(NavBarGroup.DisplayModeProperty); }
            set { SetSource(NavBarGroup.DisplayModeProperty, value); }
        }
        /// <summary>
        /// The property and its type share the name DisplaySource, which C# allows; in the
        /// declaration the name resolves to the type. The attributes are listed in a different
        /// order than in the _Source twin, and C# gives attribute order no meaning.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplaySource")]
        [System.ComponentModel.Category("Appearance")]
        public DisplaySource DisplaySource {
            get { return GetValue<DisplaySource>(NavBarGroup.DisplaySourceProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.DisplaySourceProperty, value); }
        }
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "DisplaySource")]
        public System.Windows.Markup.MarkupExtension DisplaySource_Source {
            get { return GetSource_(NavBarGroup.DisplaySourceProperty); }
            set { SetSource(NavBarGroup.DisplaySourceProperty, value); }
        }
        /// <summary>
        /// FontSettings for the group itself. ItemFontSettings further down has the same type but
        /// its own identifier, so setting one does not write the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "FontSettings")]
        public FontSettings FontSettings {
            get { return GetValue<FontSettings>(NavBarGroup.FontSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.FontSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "FontSettings")]
        public System.Windows.Markup.MarkupExtension FontSettings_Source {
            get { return GetSource_(NavBarGroup.FontSettingsProperty); }
            set { SetSource(NavBarGroup.FontSettingsProperty, value); }
        }
        /// <summary>
        /// GroupHeaderTemplate and ActualGroupHeaderTemplate are both ControlTemplate-typed and
        /// grouped under Templates, but they are written to different identifiers. This class does
        /// not derive one from the other.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupHeaderTemplate")]
        public ControlTemplate GroupHeaderTemplate {
            get { return GetValue<ControlTemplate>(NavBarGroup.GroupHeaderTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.GroupHeaderTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupHeaderTemplate")]
        public System.Windows.Markup.MarkupExtension GroupHeaderTemplate_Source {
            get { return GetSource_(NavBarGroup.GroupHeaderTemplateProperty); }
            set { SetSource(NavBarGroup.GroupHeaderTemplateProperty, value); }
        }
        /// <summary>
        /// The only Nullable&lt;T&gt; type in this class. ScrollMode? lets null be stored as a
        /// value distinct from every ScrollMode member, and GetValue&lt;ScrollMode?&gt; reads it
        /// back as nullable, so callers must handle the null case.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupScrollMode")]
        public ScrollMode? GroupScrollMode {
            // The type argument must stay ScrollMode? to match the declared property type; with
            // plain ScrollMode the getter would not compile.
            get { return GetValue<ScrollMode?>(NavBarGroup.GroupScrollModeProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.GroupScrollModeProperty, value); }
        }
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "GroupScrollMode")]
        public System.Windows.Markup.MarkupExtension GroupScrollMode_Source {
            get { return GetSource_(NavBarGroup.GroupScrollModeProperty); }
            set { SetSource(NavBarGroup.GroupScrollModeProperty, value); }
        }
        /// <summary>
        /// Header is object-typed and grouped under Data. HeaderTemplate and HeaderTemplateSelector
        /// follow as its DataTemplate and DataTemplateSelector companions, each under its own
        /// identifier.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "Header")]
        public object Header {
            get { return GetValue<object>(NavBarGroup.HeaderProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.HeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "Header")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension Header_Source {
            get { return GetSource_(NavBarGroup.HeaderProperty); }
            set { SetSource(NavBarGroup.HeaderProperty, value); }
        }
        /// <summary>
        /// DataTemplate companion of Header, distinct from the ControlTemplate-typed
        /// GroupHeaderTemplate and ActualGroupHeaderTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplate")]
        [System.ComponentModel.Category("Templates")]
        public DataTemplate HeaderTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.HeaderTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.HeaderTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplate")]
        public System.Windows.Markup.MarkupExtension HeaderTemplate_Source {
            get { return GetSource_(NavBarGroup.HeaderTemplateProperty); }
            set { SetSource(NavBarGroup.HeaderTemplateProperty, value); }
        }
        /// <summary>
        /// Selector companion of HeaderTemplate. This setter writes only
        /// HeaderTemplateSelectorProperty, so a template and a selector set in one style are both
        /// kept as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public DataTemplateSelector HeaderTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.HeaderTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.HeaderTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "HeaderTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension HeaderTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.HeaderTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.HeaderTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// ImageSettings for the group. ItemImageSettings further down uses the same type under a
        /// separate identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSettings")]
        public ImageSettings ImageSettings {
            get { return GetValue<ImageSettings>(NavBarGroup.ImageSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ImageSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSettings")]
        public System.Windows.Markup.MarkupExtension ImageSettings_Source {
            get { return GetSource_(NavBarGroup.ImageSettingsProperty); }
            set { SetSource(NavBarGroup.ImageSettingsProperty, value); }
        }
        /// <summary>
        /// ImageSource and ImageSourceInNavPaneMenu are both System.Windows.Media.ImageSource
        /// values grouped under Data, written to two different identifiers.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSource")]
        public ImageSource ImageSource {
            get { return GetValue<ImageSource>(NavBarGroup.ImageSourceProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ImageSourceProperty, value); }
        }
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSource")]
        public System.Windows.Markup.MarkupExtension ImageSource_Source {
            get { return GetSource_(NavBarGroup.ImageSourceProperty); }
            set { SetSource(NavBarGroup.ImageSourceProperty, value); }
        }
        /// <summary>
        /// Second image identifier. Assigning ImageSource does not fill this one, because each
        /// setter writes only its own key.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSourceInNavPaneMenu")]
        public ImageSource ImageSourceInNavPaneMenu {
            get { return GetValue<ImageSource>(NavBarGroup.ImageSourceInNavPaneMenuProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ImageSourceInNavPaneMenuProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ImageSourceInNavPaneMenu")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension ImageSourceInNavPaneMenu_Source {
            get { return GetSource_(NavBarGroup.ImageSourceInNavPaneMenuProperty); }
            set { SetSource(NavBarGroup.ImageSourceInNavPaneMenuProperty, value); }
        }
        /// <summary>
        /// Bool-typed. For example, IsExpanded = true passes true to SetValue for
        /// IsExpandedProperty. IsExpanded_Source = a Binding passes that binding to SetSource for
        /// the same identifier, so the style can either fix the value or bind it.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsExpanded")]
        [System.ComponentModel.Category("Appearance")]
        public bool IsExpanded {
            get { return GetValue<bool>(NavBarGroup.IsExpandedProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.IsExpandedProperty, value); }
        }
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsExpanded")]
        public System.Windows.Markup.MarkupExtension IsExpanded_Source {
            get { return GetSource_(NavBarGroup.IsExpandedProperty); }
            set { SetSource(NavBarGroup.IsExpandedProperty, value); }
        }
        /// <summary>
        /// Keyed by NavBarGroup.IsVisibleProperty, as named in both accessors.
        /// NavigationPaneVisible further down is a separate bool under its own identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsVisible")]
        [System.ComponentModel.Category("Appearance")]
        public bool IsVisible {
            get { return GetValue<bool>(NavBarGroup.IsVisibleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.IsVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "IsVisible")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension IsVisible_Source {
            get { return GetSource_(NavBarGroup.IsVisibleProperty); }
            set { SetSource(NavBarGroup.IsVisibleProperty, value); }
        }
        /// <summary>
        /// Uses the same DisplayMode type as DisplayMode above but writes ItemDisplayModeProperty,
        /// so the group and its items are configured through two separate keys.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemDisplayMode")]
        public DisplayMode ItemDisplayMode {
            get { return GetValue<DisplayMode>(NavBarGroup.ItemDisplayModeProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemDisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemDisplayMode")]
        public System.Windows.Markup.MarkupExtension ItemDisplayMode_Source {
            get { return GetSource_(NavBarGroup.ItemDisplayModeProperty); }
            set { SetSource(NavBarGroup.ItemDisplayModeProperty, value); }
        }
        /// <summary>
        /// The Item-prefixed settings members (ItemFontSettings, ItemImageSettings,
        /// ItemLayoutSettings) share types with FontSettings, ImageSettings and LayoutSettings.
        /// Each writes its own identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemFontSettings")]
        public FontSettings ItemFontSettings {
            get { return GetValue<FontSettings>(NavBarGroup.ItemFontSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemFontSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemFontSettings")]
        public System.Windows.Markup.MarkupExtension ItemFontSettings_Source {
            get { return GetSource_(NavBarGroup.ItemFontSettingsProperty); }
            set { SetSource(NavBarGroup.ItemFontSettingsProperty, value); }
        }
        /// <summary>
        /// Same ImageSettings type as ImageSettings above, kept under ItemImageSettingsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemImageSettings")]
        public ImageSettings ItemImageSettings {
            get { return GetValue<ImageSettings>(NavBarGroup.ItemImageSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemImageSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemImageSettings")]
        public System.Windows.Markup.MarkupExtension ItemImageSettings_Source {
            get { return GetSource_(NavBarGroup.ItemImageSettingsProperty); }
            set { SetSource(NavBarGroup.ItemImageSettingsProperty, value); }
        }
        /// <summary>
        /// Same LayoutSettings type as LayoutSettings further down, kept under
        /// ItemLayoutSettingsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemLayoutSettings")]
        public LayoutSettings ItemLayoutSettings {
            get { return GetValue<LayoutSettings>(NavBarGroup.ItemLayoutSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemLayoutSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemLayoutSettings")]
        public System.Windows.Markup.MarkupExtension ItemLayoutSettings_Source {
            get { return GetSource_(NavBarGroup.ItemLayoutSettingsProperty); }
            set { SetSource(NavBarGroup.ItemLayoutSettingsProperty, value); }
        }
        /// <summary>
        /// Accepts any IEnumerable, null included; the setter passes it on unchanged. It is
        /// separate from CollapsedNavPaneItemsSource above.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemsSource")]
        public IEnumerable ItemsSource {
            get { return GetValue<IEnumerable>(NavBarGroup.ItemsSourceProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemsSourceProperty, value); }
        }
        /// <summary>
        /// Markup twin of ItemsSource, so a style can bind the item source instead of holding a
        /// fixed collection.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemsSource")]
        public System.Windows.Markup.MarkupExtension ItemsSource_Source {
            get { return GetSource_(NavBarGroup.ItemsSourceProperty); }
            set { SetSource(NavBarGroup.ItemsSourceProperty, value); }
        }
        /// <summary>
        /// ItemStyle and ItemVisualStyle below are both System.Windows.Style values under separate
        /// identifiers. Only ItemVisualStyle carries the Appearance category.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemStyle")]
        public System.Windows.Style ItemStyle {
            get { return GetValue<System.Windows.Style>(NavBarGroup.ItemStyleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemStyle")]
        public System.Windows.Markup.MarkupExtension ItemStyle_Source {
            get { return GetSource_(NavBarGroup.ItemStyleProperty); }
            set { SetSource(NavBarGroup.ItemStyleProperty, value); }
        }
        /// <summary>
        /// ItemTemplate and ItemTemplateSelector are separate identifiers. This setter writes only
        /// ItemTemplateProperty.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplate")]
        public DataTemplate ItemTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.ItemTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplate")]
        public System.Windows.Markup.MarkupExtension ItemTemplate_Source {
            get { return GetSource_(NavBarGroup.ItemTemplateProperty); }
            set { SetSource(NavBarGroup.ItemTemplateProperty, value); }
        }
        /// <summary>
        /// Selector counterpart of ItemTemplate, grouped under Templates.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplateSelector")]
        public DataTemplateSelector ItemTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.ItemTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension ItemTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.ItemTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.ItemTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Style-typed and grouped under Appearance, unlike ItemStyle above, which has no Category
        /// attribute.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemVisualStyle")]
        public System.Windows.Style ItemVisualStyle {
            get { return GetValue<System.Windows.Style>(NavBarGroup.ItemVisualStyleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.ItemVisualStyleProperty, value); }
        }
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "ItemVisualStyle")]
        public System.Windows.Markup.MarkupExtension ItemVisualStyle_Source {
            get { return GetSource_(NavBarGroup.ItemVisualStyleProperty); }
            set { SetSource(NavBarGroup.ItemVisualStyleProperty, value); }
        }
        /// <summary>
        /// LayoutSettings for the group itself, distinct from ItemLayoutSettings.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "LayoutSettings")]
        public LayoutSettings LayoutSettings {
            get { return GetValue<LayoutSettings>(NavBarGroup.LayoutSettingsProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.LayoutSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "LayoutSettings")]
        public System.Windows.Markup.MarkupExtension LayoutSettings_Source {
            get { return GetSource_(NavBarGroup.LayoutSettingsProperty); }
            set { SetSource(NavBarGroup.LayoutSettingsProperty, value); }
        }
        /// <summary>
        /// Bool-typed and grouped under Appearance. It is independent of IsVisible, since each
        /// writes its own identifier.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavigationPaneVisible")]
        public bool NavigationPaneVisible {
            get { return GetValue<bool>(NavBarGroup.NavigationPaneVisibleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavigationPaneVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavigationPaneVisible")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension NavigationPaneVisible_Source {
            get { return GetSource_(NavBarGroup.NavigationPaneVisibleProperty); }
            set { SetSource(NavBarGroup.NavigationPaneVisibleProperty, value); }
        }
        /// <summary>
        /// NavPaneGroupButtonTemplate and its selector, with NavPaneOverflowGroupTemplate and its
        /// selector below, make up four separate identifiers, all grouped under Templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplate")]
        [System.ComponentModel.Category("Templates")]
        public DataTemplate NavPaneGroupButtonTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.NavPaneGroupButtonTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavPaneGroupButtonTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplate")]
        public System.Windows.Markup.MarkupExtension NavPaneGroupButtonTemplate_Source {
            get { return GetSource_(NavBarGroup.NavPaneGroupButtonTemplateProperty); }
            set { SetSource(NavBarGroup.NavPaneGroupButtonTemplateProperty, value); }
        }
        /// <summary>
        /// Selector counterpart of NavPaneGroupButtonTemplate.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplateSelector")]
        public DataTemplateSelector NavPaneGroupButtonTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneGroupButtonTemplateSelector")]
        public System.Windows.Markup.MarkupExtension NavPaneGroupButtonTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.NavPaneGroupButtonTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// DataTemplate stored under NavPaneOverflowGroupTemplateProperty, separate from the
        /// group-button template above.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplate")]
        public DataTemplate NavPaneOverflowGroupTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.NavPaneOverflowGroupTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavPaneOverflowGroupTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplate")]
        public System.Windows.Markup.MarkupExtension NavPaneOverflowGroupTemplate_Source {
            get { return GetSource_(NavBarGroup.NavPaneOverflowGroupTemplateProperty); }
            set { SetSource(NavBarGroup.NavPaneOverflowGroupTemplateProperty, value); }
        }
        /// <summary>
        /// Selector counterpart of NavPaneOverflowGroupTemplate.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplateSelector")]
        public DataTemplateSelector NavPaneOverflowGroupTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneOverflowGroupTemplateSelector")]
        public System.Windows.Markup.MarkupExtension NavPaneOverflowGroupTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.NavPaneOverflowGroupTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Typed with the ShowMode type and keyed by NavPaneShowModeProperty. Neither member of the
        /// pair carries a Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneShowMode")]
        public ShowMode NavPaneShowMode {
            get { return GetValue<ShowMode>(NavBarGroup.NavPaneShowModeProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.NavPaneShowModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "NavPaneShowMode")]
        public System.Windows.Markup.MarkupExtension NavPaneShowMode_Source {
            get { return GetSource_(NavBarGroup.NavPaneShowModeProperty); }
            set { SetSource(NavBarGroup.NavPaneShowModeProperty, value); }
        }
        /// <summary>
        /// PeekFormTemplate and PeekFormTemplateSelector form another template and selector pair
        /// under separate identifiers, neither with a Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplate")]
        public DataTemplate PeekFormTemplate {
            get { return GetValue<DataTemplate>(NavBarGroup.PeekFormTemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.PeekFormTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplate")]
        public System.Windows.Markup.MarkupExtension PeekFormTemplate_Source {
            get { return GetSource_(NavBarGroup.PeekFormTemplateProperty); }
            set { SetSource(NavBarGroup.PeekFormTemplateProperty, value); }
        }
        /// <summary>
        /// Selector counterpart of PeekFormTemplate. This setter writes only
        /// PeekFormTemplateSelectorProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplateSelector")]
        public DataTemplateSelector PeekFormTemplateSelector {
            get { return GetValue<DataTemplateSelector>(NavBarGroup.PeekFormTemplateSelectorProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.PeekFormTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "PeekFormTemplateSelector")]
        public System.Windows.Markup.MarkupExtension PeekFormTemplateSelector_Source {
            get { return GetSource_(NavBarGroup.PeekFormTemplateSelectorProperty); }
            set { SetSource(NavBarGroup.PeekFormTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Typed NavBarItem, so GetValue&lt;NavBarItem&gt; gives a NavBarItem at compile time,
        /// unlike the object-typed CollapsedNavPaneSelectedItem.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItem")]
        public NavBarItem SelectedItem {
            get { return GetValue<NavBarItem>(NavBarGroup.SelectedItemProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.SelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItem")]
        public System.Windows.Markup.MarkupExtension SelectedItem_Source {
            get { return GetSource_(NavBarGroup.SelectedItemProperty); }
            set { SetSource(NavBarGroup.SelectedItemProperty, value); }
        }
        /// <summary>
        /// Int-typed and stored under its own identifier. Nothing in this class keeps it consistent
        /// with SelectedItem: a style that sets both passes two independent values to SetValue, for
        /// example index 2 alongside an unrelated item.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItemIndex")]
        public int SelectedItemIndex {
            get { return GetValue<int>(NavBarGroup.SelectedItemIndexProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.SelectedItemIndexProperty, value); }
        }
        [System.ComponentModel.Category("Data")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "SelectedItemIndex")]
        public System.Windows.Markup.MarkupExtension SelectedItemIndex_Source {
            get { return GetSource_(NavBarGroup.SelectedItemIndexProperty); }
            set { SetSource(NavBarGroup.SelectedItemIndexProperty, value); }
        }
        /// <summary>
        /// Template is DataTemplate-typed, while the two header-template members are
        /// ControlTemplate-typed. The generic argument here must stay DataTemplate to match this
        /// member's declared type.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "Template")]
        public DataTemplate Template {
            get { return GetValue<DataTemplate>(NavBarGroup.TemplateProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.TemplateProperty, value); }
        }
        [System.ComponentModel.Category("Templates")]
        [DXTypedStyleDescription(typeof(NavBarGroup), "Template")]
        public System.Windows.Markup.MarkupExtension Template_Source {
            get { return GetSource_(NavBarGroup.TemplateProperty); }
            set { SetSource(NavBarGroup.TemplateProperty, value); }
        }
        /// <summary>
        /// Last pair. As in every pair, the typed member uses GetValue and SetValue and its _Source
        /// twin uses GetSource_ and SetSource, all keyed by VisualStyleProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(NavBarGroup), "VisualStyle")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Style VisualStyle {
            get { return GetValue<System.Windows.Style>(NavBarGroup.VisualStyleProperty, typeof(NavBarGroup)); }
            set { SetValue(NavBarGroup.VisualStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(NavBarGroup), "VisualStyle")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension VisualStyle_Source {
            get { return GetSource_(NavBarGroup.VisualStyleProperty); }
            set { SetSource(NavBarGroup.VisualStyleProperty, value); }
        }
    }
}
