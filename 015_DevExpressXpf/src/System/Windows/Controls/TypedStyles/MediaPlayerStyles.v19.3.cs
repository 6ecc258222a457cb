/*
 * Typed style classes expose the dependency properties of list, selector and media-player controls
 * as ordinary CLR properties, each with its real value type. Every value property reads through
 * the inherited GetValue, passing the dependency property and its owner type, and writes through
 * SetValue. Each companion _Source property takes a MarkupExtension, such as a Binding, and hands
 * it to SetSource under the same dependency property, so the two members describe one setting.
 * Style classes report their control by overriding GetTargetType, and each subclass returns its
 * own control, so the most-derived override decides. Trigger extension classes mirror the styles
 * but carry only value properties, and many add nothing to their base.
 */
namespace System.Windows.Controls.TypedStyles {
    using System;
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Markup;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.Primitives.TypedStyles;
    using System.Windows.Media.Animation;

    /// <summary>
    /// ListBoxStyle adds the one ListBox-specific property on top of everything SelectorStyle and
    /// ItemsControlStyle already expose. For example, SelectionMode = SelectionMode.Multiple
    /// becomes SetValue(ListBox.SelectionModeProperty, Multiple).
    /// </summary>
    public class ListBoxStyle : Primitives.TypedStyles.SelectorStyle {
        /// <summary>
        /// The getter passes typeof(ListBox) as owner, matching the class whose static field names
        /// the property, and its type argument is the SelectionMode enum itself.
        /// </summary>
        [Description("Gets or sets the selection behavior for a \"System.Windows.Controls.ListBox\" .  ")]
        public SelectionMode SelectionMode { get { return GetValue<SelectionMode>(ListBox.SelectionModeProperty, typeof(ListBox)); } set { SetValue(ListBox.SelectionModeProperty, value); } }
        /// <summary>
        /// Use this twin when the mode should come from a MarkupExtension instead of a literal;
        /// both members key on ListBox.SelectionModeProperty.
        /// </summary>
        [Description("Gets or sets the selection behavior for a \"System.Windows.Controls.ListBox\" .  ")]
        public MarkupExtension SelectionMode_Source { get { return GetSource_(ListBox.SelectionModeProperty); } set { SetSource(ListBox.SelectionModeProperty, value); } }
        /// <summary>
        /// Returning ListBox replaces the Selector reported by SelectorStyle, so GetTargetType
        /// gives the narrower type for this class.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ListBox); }
    }
}

namespace System.Windows.Controls.Primitives.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Markup;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Media.Animation;
    using DevExpress.Xpf.Core.Native;
    using System.Collections.ObjectModel;
    using System.ComponentModel;

    /// <summary>
    /// SelectorStyle maps the properties and routed events that Selector declares. Each getter
    /// passes typeof(Selector) as owner, and each value property has a _Source twin on the same
    /// dependency property.
    /// </summary>
    public class SelectorStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
        /// <summary>
        /// The type argument Nullable&lt;Boolean&gt; matches the bool? type of the WPF property, so
        /// this getter can return null as well as true and false.
        /// </summary>
        [Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Primitives.Selector\"  should keep the \"System.Windows.Controls.Primitives.Selector.SelectedItem\"  synchronized with the current item in the \"System.Windows.Controls.ItemsControl.Items\"  property.  ")]
        [Category("Behavior")]
        public Nullable<Boolean> IsSynchronizedWithCurrentItem { get { return GetValue<Nullable<Boolean>>(Selector.IsSynchronizedWithCurrentItemProperty, typeof(Selector)); } set { SetValue(Selector.IsSynchronizedWithCurrentItemProperty, value); } }
        /// <summary>
        /// Twin of IsSynchronizedWithCurrentItem; the MarkupExtension goes to SetSource keyed by
        /// Selector.IsSynchronizedWithCurrentItemProperty, and GetSource_ reads it back by the same
        /// key.
        /// </summary>
        [Category("Behavior")]
        [Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.Primitives.Selector\"  should keep the \"System.Windows.Controls.Primitives.Selector.SelectedItem\"  synchronized with the current item in the \"System.Windows.Controls.ItemsControl.Items\"  property.  ")]
        public MarkupExtension IsSynchronizedWithCurrentItem_Source { get { return GetSource_(Selector.IsSynchronizedWithCurrentItemProperty); } set { SetSource(Selector.IsSynchronizedWithCurrentItemProperty, value); } }
        /// <summary>
        /// Example: SelectedIndex = 2 calls SetValue(Selector.SelectedIndexProperty, 2); in WPF, -1
        /// is the index that stands for no selection.
        /// </summary>
        [Category("Appearance")]
        [Description("Gets or sets the index of the first item in the current selection or returns negative one (-1) if the selection is empty.  ")]
        public int SelectedIndex { get { return GetValue<int>(Selector.SelectedIndexProperty, typeof(Selector)); } set { SetValue(Selector.SelectedIndexProperty, value); } }
        /// <summary>
        /// Use this twin when the index should come from a MarkupExtension, such as a Binding to a
        /// view model's index, rather than a fixed number.
        /// </summary>
        [Description("Gets or sets the index of the first item in the current selection or returns negative one (-1) if the selection is empty.  ")]
        [Category("Appearance")]
        public MarkupExtension SelectedIndex_Source { get { return GetSource_(Selector.SelectedIndexProperty); } set { SetSource(Selector.SelectedIndexProperty, value); } }
        /// <summary>
        /// Typed as object because a Selector's items can be of any type; GetValue&lt;object&gt;
        /// applies no narrower type.
        /// </summary>
        [Description("Gets or sets the first item in the current selection or returns null if the selection is empty  ")]
        [Category("Appearance")]
        public object SelectedItem { get { return GetValue<object>(Selector.SelectedItemProperty, typeof(Selector)); } set { SetValue(Selector.SelectedItemProperty, value); } }
        /// <summary>
        /// The setter hands the MarkupExtension to SetSource keyed by
        /// Selector.SelectedItemProperty, and the getter asks GetSource_ for the same key.
        /// </summary>
        [Category("Appearance")]
        [Description("Gets or sets the first item in the current selection or returns null if the selection is empty  ")]
        public MarkupExtension SelectedItem_Source { get { return GetSource_(Selector.SelectedItemProperty); } set { SetSource(Selector.SelectedItemProperty, value); } }
        /// <summary>
        /// Selector derives this value from the selected item through SelectedValuePath, so this
        /// member and SelectedValuePath below are read together.
        /// </summary>
        [Category("Appearance")]
        [Description("Gets or sets the value of the \"System.Windows.Controls.Primitives.Selector.SelectedItem\" , obtained by using \"System.Windows.Controls.Primitives.Selector.SelectedValuePath\" .  ")]
        public object SelectedValue { get { return GetValue<object>(Selector.SelectedValueProperty, typeof(Selector)); } set { SetValue(Selector.SelectedValueProperty, value); } }
        /// <summary>
        /// Twin of SelectedValue, keyed by Selector.SelectedValueProperty.
        /// </summary>
        [Category("Appearance")]
        [Description("Gets or sets the value of the \"System.Windows.Controls.Primitives.Selector.SelectedItem\" , obtained by using \"System.Windows.Controls.Primitives.Selector.SelectedValuePath\" .  ")]
        public MarkupExtension SelectedValue_Source { get { return GetSource_(Selector.SelectedValueProperty); } set { SetSource(Selector.SelectedValueProperty, value); } }
        /// <summary>
        /// Example: with items that have an Id member, SelectedValuePath = "Id" makes SelectedValue
        /// the Id of the selected item rather than the item itself.
        /// </summary>
        [Description("Gets or sets the path that is used to get the \"System.Windows.Controls.Primitives.Selector.SelectedValue\"  from the \"System.Windows.Controls.Primitives.Selector.SelectedItem\" .  ")]
        [Category("Appearance")]
        public string SelectedValuePath { get { return GetValue<string>(Selector.SelectedValuePathProperty, typeof(Selector)); } set { SetValue(Selector.SelectedValuePathProperty, value); } }
        /// <summary>
        /// The path supplied as a MarkupExtension instead of a literal string, passed to SetSource
        /// under SelectedValuePathProperty.
        /// </summary>
        [Description("Gets or sets the path that is used to get the \"System.Windows.Controls.Primitives.Selector.SelectedValue\"  from the \"System.Windows.Controls.Primitives.Selector.SelectedItem\" .  ")]
        [Category("Appearance")]
        public MarkupExtension SelectedValuePath_Source { get { return GetSource_(Selector.SelectedValuePathProperty); } set { SetSource(Selector.SelectedValuePathProperty, value); } }
        /// <summary>
        /// In WPF this is an attached property that Selector declares for marking items; here it is
        /// read and written like the others, with typeof(Selector) as owner.
        /// </summary>
        [Description("Gets or sets a value that indicates whether an item is selected.")]
        public bool IsSelected { get { return GetValue<bool>(Selector.IsSelectedProperty, typeof(Selector)); } set { SetValue(Selector.IsSelectedProperty, value); } }
        /// <summary>
        /// Twin of IsSelected, keyed by Selector.IsSelectedProperty.
        /// </summary>
        [Description("Gets or sets a value that indicates whether an item is selected.")]
        public MarkupExtension IsSelected_Source { get { return GetSource_(Selector.IsSelectedProperty); } set { SetSource(Selector.IsSelectedProperty, value); } }
        /// <summary>
        /// No delegate field backs these events: add and remove pass the handler to the inherited
        /// AddHandler and RemoveHandler, keyed by the routed event, so the subscription is not
        /// stored in this class.
        /// </summary>
        [Description("Occurs when an item is selected.")]
        public event RoutedEventHandler Selected { add { AddHandler(Selector.SelectedEvent, value); } remove { RemoveHandler(Selector.SelectedEvent, value); } }
        /// <summary>
        /// SelectionChanged uses SelectionChangedEventHandler, whose arguments carry the added and
        /// removed items, unlike the plain RoutedEventHandler of Selected and Unselected.
        /// </summary>
        [Category("Behavior")]
        [Description("Occurs when the selection of a \"System.Windows.Controls.Primitives.Selector\"  changes.")]
        public event SelectionChangedEventHandler SelectionChanged { add { AddHandler(Selector.SelectionChangedEvent, value); } remove { RemoveHandler(Selector.SelectionChangedEvent, value); } }
        /// <summary>
        /// Mirrors Selected with the same forwarding, keyed by Selector.UnselectedEvent.
        /// </summary>
        [Description("Occurs when an item is unselected.")]
        public event RoutedEventHandler Unselected { add { AddHandler(Selector.UnselectedEvent, value); } remove { RemoveHandler(Selector.UnselectedEvent, value); } }
        /// <summary>
        /// Selector is abstract in WPF, so this target is a base that subclasses such as
        /// ListBoxStyle narrow by overriding again.
        /// </summary>
        protected override Type GetTargetType() { return typeof(Selector); }
    }
}

namespace DevExpress.Xpf.Controls.TypedStyles {
    using System;
    using System.ComponentModel;
    using System.Windows;
    using System.Windows.Markup;
    using DevExpress.Xpf.Core;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.TypedStyles;
    using DevExpress.Xpf.Controls;
    using System.Collections.ObjectModel;

    /// <summary>
    /// The trigger extension for PositionSlider adds no members; everything comes from
    /// RangeBaseTriggerExtension. EditorBrowsable(Never) and Browsable(false) hide the class from
    /// IntelliSense and property grids without changing how it runs.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionSliderTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.RangeBaseTriggerExtension {

    }
    /// <summary>
    /// All properties come from RangeBaseStyle; only the reported target type changes.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionSliderStyle : System.Windows.Controls.Primitives.TypedStyles.RangeBaseStyle {
        /// <summary>
        /// Returns PositionSlider, replacing the type RangeBaseStyle reports.
        /// </summary>
        protected override Type GetTargetType() { return typeof(PositionSlider); }
    }
    /// <summary>
    /// Item-level counterpart for PositionSlider; inherits the ContentControl trigger members
    /// unchanged.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionSliderItemTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {

    }
    /// <summary>
    /// Style for PositionSliderItem; every settable member comes from ContentControlStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionSliderItemStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        /// <summary>
        /// Returns PositionSliderItem in place of ContentControlStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(PositionSliderItem); }
    }
    /// <summary>
    /// Exposes MediaSliderControl's two chapter properties for triggers; unlike
    /// MediaSliderControlStyle below, it has no _Source twins, so these take fixed values only.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaSliderControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
        /// <summary>
        /// ChaptersDisplayType is hidden from editors by both attributes, while ChaptersVisibility
        /// stays visible; both read through GetValue with typeof(MediaSliderControl).
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersDisplayType")]
        public ChaptersDisplayType ChaptersDisplayType { get { return GetValue<ChaptersDisplayType>(MediaSliderControl.ChaptersDisplayTypeProperty, typeof(MediaSliderControl)); } set { SetValue(MediaSliderControl.ChaptersDisplayTypeProperty, value); } }
        /// <summary>
        /// Takes a WPF Visibility value; how MediaSliderControl reacts to Hidden versus Collapsed
        /// is decided by that control, not here.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersVisibility")]
        public Visibility ChaptersVisibility { get { return GetValue<Visibility>(MediaSliderControl.ChaptersVisibilityProperty, typeof(MediaSliderControl)); } set { SetValue(MediaSliderControl.ChaptersVisibilityProperty, value); } }
    }
    /// <summary>
    /// Style version of the chapter properties, each paired with a _Source twin, on top of
    /// ItemsControlStyle's members.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaSliderControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
        [DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersDisplayType")]
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public ChaptersDisplayType ChaptersDisplayType { get { return GetValue<ChaptersDisplayType>(MediaSliderControl.ChaptersDisplayTypeProperty, typeof(MediaSliderControl)); } set { SetValue(MediaSliderControl.ChaptersDisplayTypeProperty, value); } }
        /// <summary>
        /// The twin carries the same hiding attributes as its value property, so both halves stay
        /// out of editor lists together.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersDisplayType")]
        public MarkupExtension ChaptersDisplayType_Source { get { return GetSource_(MediaSliderControl.ChaptersDisplayTypeProperty); } set { SetSource(MediaSliderControl.ChaptersDisplayTypeProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersVisibility")]
        public Visibility ChaptersVisibility { get { return GetValue<Visibility>(MediaSliderControl.ChaptersVisibilityProperty, typeof(MediaSliderControl)); } set { SetValue(MediaSliderControl.ChaptersVisibilityProperty, value); } }
        /// <summary>
        /// Twin of ChaptersVisibility, keyed by MediaSliderControl.ChaptersVisibilityProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaSliderControl), "ChaptersVisibility")]
        public MarkupExtension ChaptersVisibility_Source { get { return GetSource_(MediaSliderControl.ChaptersVisibilityProperty); } set { SetSource(MediaSliderControl.ChaptersVisibilityProperty, value); } }
        /// <summary>
        /// Returns MediaSliderControl in place of ItemsControlStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MediaSliderControl); }
    }
    /// <summary>
    /// Trigger extension for ChapterPanel; inherits the Panel trigger members and adds none.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class ChapterPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
    }
    /// <summary>
    /// Style for ChapterPanel; all members come from PanelStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class ChapterPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        /// <summary>
        /// Returns ChapterPanel in place of PanelStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ChapterPanel); }
    }
    /// <summary>
    /// Lists the same twelve MediaManager properties as MediaManagerStyle, value members only, each
    /// read with typeof(MediaManager) as owner.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaManagerTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        /// <summary>
        /// BottomPanel is typed UIElement while LeftPanel, RightPanel and TopPanel are object, so
        /// only this panel is limited to elements at compile time.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "BottomPanel")]
        public UIElement BottomPanel { get { return GetValue<UIElement>(MediaManager.BottomPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.BottomPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "Information")]
        public string Information { get { return GetValue<string>(MediaManager.InformationProperty, typeof(MediaManager)); } set { SetValue(MediaManager.InformationProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsFullscreen")]
        public bool IsFullscreen { get { return GetValue<bool>(MediaManager.IsFullscreenProperty, typeof(MediaManager)); } set { SetValue(MediaManager.IsFullscreenProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsRandom")]
        public bool IsRandom { get { return GetValue<bool>(MediaManager.IsRandomProperty, typeof(MediaManager)); } set { SetValue(MediaManager.IsRandomProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "LeftPanel")]
        public object LeftPanel { get { return GetValue<object>(MediaManager.LeftPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.LeftPanelProperty, value); } }
        /// <summary>
        /// The value is a whole ObservableCollection&lt;MediaItem&gt;; adding or removing media
        /// goes through that collection's own methods, not through this setter.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "MediaList")]
        public ObservableCollection<MediaItem> MediaList { get { return GetValue<ObservableCollection<MediaItem>>(MediaManager.MediaListProperty, typeof(MediaManager)); } set { SetValue(MediaManager.MediaListProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "PositionInfoText")]
        public string PositionInfoText { get { return GetValue<string>(MediaManager.PositionInfoTextProperty, typeof(MediaManager)); } set { SetValue(MediaManager.PositionInfoTextProperty, value); } }
        /// <summary>
        /// PositionInfoType is hidden from editors, while PositionInfoText stays visible.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        [DXTypedStyleDescription(typeof(MediaManager), "PositionInfoType")]
        public PositionInfoType PositionInfoType { get { return GetValue<PositionInfoType>(MediaManager.PositionInfoTypeProperty, typeof(MediaManager)); } set { SetValue(MediaManager.PositionInfoTypeProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "RightPanel")]
        public object RightPanel { get { return GetValue<object>(MediaManager.RightPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.RightPanelProperty, value); } }
        /// <summary>
        /// Maps MediaManager.SelectedIndexProperty, a different dependency property from
        /// Selector.SelectedIndexProperty even though the name is the same.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "SelectedIndex")]
        public int SelectedIndex { get { return GetValue<int>(MediaManager.SelectedIndexProperty, typeof(MediaManager)); } set { SetValue(MediaManager.SelectedIndexProperty, value); } }
        /// <summary>
        /// Typed MediaItem, the element type of MediaList, and hidden from editors like
        /// PositionInfoType.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaManager), "SelectedItem")]
        public MediaItem SelectedItem { get { return GetValue<MediaItem>(MediaManager.SelectedItemProperty, typeof(MediaManager)); } set { SetValue(MediaManager.SelectedItemProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "TopPanel")]
        public object TopPanel { get { return GetValue<object>(MediaManager.TopPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.TopPanelProperty, value); } }
    }
    /// <summary>
    /// Pairs each of the twelve MediaManager properties with a _Source twin keyed by the same
    /// dependency property.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaManagerStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Placed before the properties, which has no effect; it returns MediaManager in place of
        /// ControlStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MediaManager); }
        [DXTypedStyleDescription(typeof(MediaManager), "BottomPanel")]
        public UIElement BottomPanel { get { return GetValue<UIElement>(MediaManager.BottomPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.BottomPanelProperty, value); } }
        /// <summary>
        /// Example: BottomPanel_Source = a StaticResource extension passes that extension to
        /// SetSource keyed by MediaManager.BottomPanelProperty instead of a fixed element.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "BottomPanel")]
        public MarkupExtension BottomPanel_Source { get { return GetSource_(MediaManager.BottomPanelProperty); } set { SetSource(MediaManager.BottomPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "Information")]
        public string Information { get { return GetValue<string>(MediaManager.InformationProperty, typeof(MediaManager)); } set { SetValue(MediaManager.InformationProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "Information")]
        public MarkupExtension Information_Source { get { return GetSource_(MediaManager.InformationProperty); } set { SetSource(MediaManager.InformationProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsFullscreen")]
        public bool IsFullscreen { get { return GetValue<bool>(MediaManager.IsFullscreenProperty, typeof(MediaManager)); } set { SetValue(MediaManager.IsFullscreenProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsFullscreen")]
        public MarkupExtension IsFullscreen_Source { get { return GetSource_(MediaManager.IsFullscreenProperty); } set { SetSource(MediaManager.IsFullscreenProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsRandom")]
        public bool IsRandom { get { return GetValue<bool>(MediaManager.IsRandomProperty, typeof(MediaManager)); } set { SetValue(MediaManager.IsRandomProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "IsRandom")]
        public MarkupExtension IsRandom_Source { get { return GetSource_(MediaManager.IsRandomProperty); } set { SetSource(MediaManager.IsRandomProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "LeftPanel")]
        public object LeftPanel { get { return GetValue<object>(MediaManager.LeftPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.LeftPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "LeftPanel")]
        public MarkupExtension LeftPanel_Source { get { return GetSource_(MediaManager.LeftPanelProperty); } set { SetSource(MediaManager.LeftPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "MediaList")]
        public ObservableCollection<MediaItem> MediaList { get { return GetValue<ObservableCollection<MediaItem>>(MediaManager.MediaListProperty, typeof(MediaManager)); } set { SetValue(MediaManager.MediaListProperty, value); } }
        /// <summary>
        /// Lets the media list come from a MarkupExtension such as a Binding, so the collection can
        /// be supplied from elsewhere rather than built in the style.
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "MediaList")]
        public MarkupExtension MediaList_Source { get { return GetSource_(MediaManager.MediaListProperty); } set { SetSource(MediaManager.MediaListProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "PositionInfoText")]
        public string PositionInfoText { get { return GetValue<string>(MediaManager.PositionInfoTextProperty, typeof(MediaManager)); } set { SetValue(MediaManager.PositionInfoTextProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "PositionInfoText")]
        public MarkupExtension PositionInfoText_Source { get { return GetSource_(MediaManager.PositionInfoTextProperty); } set { SetSource(MediaManager.PositionInfoTextProperty, value); } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaManager), "PositionInfoType")]
        public PositionInfoType PositionInfoType { get { return GetValue<PositionInfoType>(MediaManager.PositionInfoTypeProperty, typeof(MediaManager)); } set { SetValue(MediaManager.PositionInfoTypeProperty, value); } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaManager), "PositionInfoType")]
        public MarkupExtension PositionInfoType_Source { get { return GetSource_(MediaManager.PositionInfoTypeProperty); } set { SetSource(MediaManager.PositionInfoTypeProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "RightPanel")]
        public object RightPanel { get { return GetValue<object>(MediaManager.RightPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.RightPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "RightPanel")]
        public MarkupExtension RightPanel_Source { get { return GetSource_(MediaManager.RightPanelProperty); } set { SetSource(MediaManager.RightPanelProperty, value); } }
        /// <summary>
        /// Example: SelectedIndex = 0 calls SetValue(MediaManager.SelectedIndexProperty, 0).
        /// </summary>
        [DXTypedStyleDescription(typeof(MediaManager), "SelectedIndex")]
        public int SelectedIndex { get { return GetValue<int>(MediaManager.SelectedIndexProperty, typeof(MediaManager)); } set { SetValue(MediaManager.SelectedIndexProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "SelectedIndex")]
        public MarkupExtension SelectedIndex_Source { get { return GetSource_(MediaManager.SelectedIndexProperty); } set { SetSource(MediaManager.SelectedIndexProperty, value); } }
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaManager), "SelectedItem")]
        public MediaItem SelectedItem { get { return GetValue<MediaItem>(MediaManager.SelectedItemProperty, typeof(MediaManager)); } set { SetValue(MediaManager.SelectedItemProperty, value); } }
        /// <summary>
        /// The twin keeps the hiding attributes of SelectedItem, so both halves stay out of editor
        /// lists.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DXTypedStyleDescription(typeof(MediaManager), "SelectedItem")]
        public MarkupExtension SelectedItem_Source { get { return GetSource_(MediaManager.SelectedItemProperty); } set { SetSource(MediaManager.SelectedItemProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "TopPanel")]
        public object TopPanel { get { return GetValue<object>(MediaManager.TopPanelProperty, typeof(MediaManager)); } set { SetValue(MediaManager.TopPanelProperty, value); } }
        [DXTypedStyleDescription(typeof(MediaManager), "TopPanel")]
        public MarkupExtension TopPanel_Source { get { return GetSource_(MediaManager.TopPanelProperty); } set { SetSource(MediaManager.TopPanelProperty, value); } }
    }
    /// <summary>
    /// Base trigger extension for the play/pause, mute and fullscreen controls below; inherits
    /// ToggleButtonTriggerExtension and adds no members.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaToggleButtonTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ToggleButtonTriggerExtension {
    }
    /// <summary>
    /// Sits between ToggleButtonStyle and the three control styles below, each of which overrides
    /// GetTargetType again.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class MediaToggleButtonStyle : System.Windows.Controls.Primitives.TypedStyles.ToggleButtonStyle {
        /// <summary>
        /// Returns MediaToggleButton; the derived styles replace it with their own control.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MediaToggleButton); }
    }
    /// <summary>
    /// Trigger extension for PositionInfoButton, built on MediaButtonTriggerExtension with no
    /// members of its own.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionInfoButtonTriggerExtension : MediaButtonTriggerExtension {
    }
    /// <summary>
    /// Inherits every settable member from MediaButtonStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PositionInfoButtonStyle : MediaButtonStyle {
        /// <summary>
        /// Returns PositionInfoButton in place of MediaButtonStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(PositionInfoButton); }
    }
    /// <summary>
    /// Adds nothing to MediaToggleButtonTriggerExtension.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PlayPauseControlTriggerExtension : MediaToggleButtonTriggerExtension {
    }
    /// <summary>
    /// Inherits the toggle-button members through MediaToggleButtonStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class PlayPauseControlStyle : MediaToggleButtonStyle {
        /// <summary>
        /// Returns PlayPauseControl, overriding MediaToggleButtonStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(PlayPauseControl); }
    }
    /// <summary>
    /// Adds nothing to MediaToggleButtonTriggerExtension.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class IsMutedControlTriggerExtension : MediaToggleButtonTriggerExtension {
    }
    /// <summary>
    /// Inherits the toggle-button members through MediaToggleButtonStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class IsMutedControlStyle : MediaToggleButtonStyle {
        /// <summary>
        /// Returns IsMutedControl, overriding MediaToggleButtonStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(IsMutedControl); }
    }
    /// <summary>
    /// Adds nothing to MediaToggleButtonTriggerExtension.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class FullscreenControlTriggerExtension : MediaToggleButtonTriggerExtension {
    }
    /// <summary>
    /// Inherits the toggle-button members through MediaToggleButtonStyle.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class FullscreenControlStyle : MediaToggleButtonStyle {
        /// <summary>
        /// Returns FullscreenControl, overriding MediaToggleButtonStyle's target.
        /// </summary>
        protected override Type GetTargetType() { return typeof(FullscreenControl); }
    }
}
