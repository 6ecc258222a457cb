/*
 * A typed style and a trigger extension for PivotGridGroup, both built on the
 * DXFrameworkContentElement typed base classes. Every typed getter calls GetValue<T> with a
 * PivotGridGroup property key and PivotGridGroup as the owner type, and every setter calls
 * SetValue. The style pairs each setter with a `_Source` member that stores a markup extension
 * through GetSource_ and SetSource. It also exposes the Changed event through AddHandler and
 * RemoveHandler. The trigger extension repeats the style's typed properties without `_Source`
 * members and adds seven more: Area, AreaIndex, Count, DisplayText, Visible, VisibleCount and
 * Width. Those seven can be matched in triggers but have no setter in the style.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// A PivotGridGroup is targeted through the framework-content-element typed base rather than a
    /// FrameworkElement one.
    /// </summary>
    public class PivotGridGroupStyle : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementStyle {
        /// <summary>
        /// All setters in this class apply to PivotGridGroup and its PivotGridGroup property keys.
        /// </summary>
        protected override System.Type GetTargetType () { return typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup); }
        /// <summary>
        /// A string setter for CaptionProperty; Caption_Source below takes a markup extension for
        /// the same key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Caption")]
        public string Caption { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Caption")]
        public System.Windows.Markup.MarkupExtension Caption_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty, value); } }
        /// <summary>
        /// Typed as the FieldFilterType enum, so a value from code must be one of its members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "FilterType")]
        public DevExpress.Xpf.PivotGrid.FieldFilterType FilterType { get { return this.GetValue<DevExpress.Xpf.PivotGrid.FieldFilterType>(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "FilterType")]
        public System.Windows.Markup.MarkupExtension FilterType_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty, value); } }
        /// <summary>
        /// Takes a GroupFilterValuesCollection object. The style stores whatever instance is
        /// passed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "GroupFilterValues")]
        public DevExpress.Xpf.PivotGrid.GroupFilterValuesCollection GroupFilterValues { get { return this.GetValue<DevExpress.Xpf.PivotGrid.GroupFilterValuesCollection>(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "GroupFilterValues")]
        public System.Windows.Markup.MarkupExtension GroupFilterValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty, value); } }
        /// <summary>
        /// An ImageSource setter for HeaderImageProperty, paired with the markup-extension member
        /// below.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "HeaderImage")]
        public System.Windows.Media.ImageSource HeaderImage { get { return this.GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "HeaderImage")]
        public System.Windows.Markup.MarkupExtension HeaderImage_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty, value); } }
        /// <summary>
        /// A string setter for HierarchyProperty, hidden from property grids and code completion
        /// along with its `_Source` twin and the trigger member of the same name.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Hierarchy")]
        public string Hierarchy { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty, value); } }
        /// <summary>
        /// The markup-extension form of Hierarchy, hidden in the same way as the typed member.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Hierarchy")]
        public System.Windows.Markup.MarkupExtension Hierarchy_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty, value); } }
        /// <summary>
        /// A bool setter for ShowNewValuesProperty, paired with ShowNewValues_Source.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "ShowNewValues")]
        public bool ShowNewValues { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty, value); } }
        /// <summary>
        /// The markup-extension form of ShowNewValues, stored under the same key through SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "ShowNewValues")]
        public System.Windows.Markup.MarkupExtension ShowNewValues_Source { get { return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty); } set { SetSource(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty, value); } }
        /// <summary>
        /// Adding and removing a handler both pass PivotGridGroup.ChangedEvent, so handlers are
        /// attached through the style rather than stored in a field here. A handler must match
        /// GroupChangedEventHandler.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Changed")]
        public event DevExpress.Xpf.PivotGrid.GroupChangedEventHandler Changed { add { AddHandler(DevExpress.Xpf.PivotGrid.PivotGridGroup.ChangedEvent, value); } remove { RemoveHandler(DevExpress.Xpf.PivotGrid.PivotGridGroup.ChangedEvent, value); } }
    }
}
namespace DevExpress.Xpf.PivotGrid.TypedStyles {
    /// <summary>
    /// Trigger counterpart of PivotGridGroupStyle. Its typed conditions cover the style's
    /// properties plus read-side ones, such as counts and visibility, that the style does not set.
    /// </summary>
    public class PivotGridGroupTriggerExtension : DevExpress.Xpf.Core.TypedStyles.DXFrameworkContentElementTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Caption")]
        public string Caption { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.CaptionProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "FilterType")]
        public DevExpress.Xpf.PivotGrid.FieldFilterType FilterType { get { return this.GetValue<DevExpress.Xpf.PivotGrid.FieldFilterType>(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.FilterTypeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "GroupFilterValues")]
        public DevExpress.Xpf.PivotGrid.GroupFilterValuesCollection GroupFilterValues { get { return this.GetValue<DevExpress.Xpf.PivotGrid.GroupFilterValuesCollection>(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.GroupFilterValuesProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "HeaderImage")]
        public System.Windows.Media.ImageSource HeaderImage { get { return this.GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.HeaderImageProperty, value); } }
        /// <summary>
        /// Hidden from designers and code completion, matching Hierarchy on the style.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Hierarchy")]
        public string Hierarchy { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.HierarchyProperty, value); } }
        /// <summary>
        /// A bool condition on ShowNewValuesProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "ShowNewValues")]
        public bool ShowNewValues { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.ShowNewValuesProperty, value); } }
        /// <summary>
        /// A FieldArea enum condition. Browsable(false) hides it from property grids only, without
        /// EditorBrowsable, so code completion still lists it.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Area")]
        public DevExpress.Xpf.PivotGrid.FieldArea Area { get { return this.GetValue<DevExpress.Xpf.PivotGrid.FieldArea>(DevExpress.Xpf.PivotGrid.PivotGridGroup.AreaProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.AreaProperty, value); } }
        /// <summary>
        /// An int condition on AreaIndexProperty, hidden from property grids like Area.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "AreaIndex")]
        public int AreaIndex { get { return this.GetValue<int>(DevExpress.Xpf.PivotGrid.PivotGridGroup.AreaIndexProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.AreaIndexProperty, value); } }
        /// <summary>
        /// An int condition on CountProperty that is absent from the style, so it can be matched
        /// but not set there.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Count")]
        public int Count { get { return this.GetValue<int>(DevExpress.Xpf.PivotGrid.PivotGridGroup.CountProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.CountProperty, value); } }
        /// <summary>
        /// A string condition on DisplayTextProperty, visible in designers. The style has no
        /// DisplayText setter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "DisplayText")]
        public string DisplayText { get { return this.GetValue<string>(DevExpress.Xpf.PivotGrid.PivotGridGroup.DisplayTextProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.DisplayTextProperty, value); } }
        /// <summary>
        /// A bool condition on VisibleProperty, hidden from property grids.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Visible")]
        public bool Visible { get { return this.GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridGroup.VisibleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.VisibleProperty, value); } }
        /// <summary>
        /// An int condition on VisibleCountProperty, hidden from property grids and absent from the
        /// style.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "VisibleCount")]
        public int VisibleCount { get { return this.GetValue<int>(DevExpress.Xpf.PivotGrid.PivotGridGroup.VisibleCountProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.VisibleCountProperty, value); } }
        /// <summary>
        /// A double condition on WidthProperty. It is the only trigger-only member here without a
        /// Browsable attribute.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup), "Width")]
        public double Width { get { return this.GetValue<double>(DevExpress.Xpf.PivotGrid.PivotGridGroup.WidthProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridGroup)); } set { SetValue(DevExpress.Xpf.PivotGrid.PivotGridGroup.WidthProperty, value); } }
    }
}
