/*
 * Gives a TreeMapControl style a strongly typed surface: each TreeMapControl dependency property
 * appears twice, once as a typed property and once as a _Source property of type MarkupExtension.
 * The typed getter reads through the base GetValue<T>, passing the property identifier and the
 * owner type. The typed setter passes the identifier and the value to SetValue. The _Source pair
 * goes through GetSource_ and SetSource with the same identifier, so both members of a pair
 * address one TreeMapControl property. GetTargetType ties the style to TreeMapControl, the class
 * that declares every identifier used here.
 */
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TreeMap;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
namespace DevExpress.Xpf.TreeMap.TypedStyles {
    public class TreeMapControlStyle :  System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Returns TreeMapControl, the same type that every getter below passes as the owner to
        /// GetValue&lt;T&gt;. Every accessor also uses that type's dependency properties, so the
        /// target type and the properties stay on one class.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(TreeMapControl);
        }
        /// <summary>
        /// Colorizer is typed as TreeMapColorizerBase, so any derived colorizer can be assigned
        /// directly. DXTypedStyleDescription points at the TreeMapControl member of the same name,
        /// and Category places the property under Appearance in a property grid.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "Colorizer")]
        [Category("Appearance")]
        public TreeMapColorizerBase Colorizer{
            // The getter asks the base class for the value stored under ColorizerProperty, typed
            // as TreeMapColorizerBase. The second argument names TreeMapControl, the class that
            // declares that identifier.
            get { return GetValue<TreeMapColorizerBase>(TreeMapControl.ColorizerProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ColorizerProperty, value); }
        }
        /// <summary>
        /// Colorizer_Source is the companion for values written as markup extensions, such as a
        /// Binding or a resource reference in XAML. It carries the same description and category as
        /// Colorizer so the two appear together.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "Colorizer")]
        [Category("Appearance")]
        public System.Windows.Markup.MarkupExtension Colorizer_Source {
            // Reading and writing go through GetSource_ and SetSource rather than GetValue and
            // SetValue, so the getter returns the extension object itself, not a typed value. Both
            // calls use ColorizerProperty, the same key as the typed Colorizer member.
            get { return GetSource_(TreeMapControl.ColorizerProperty); }
            set { SetSource(TreeMapControl.ColorizerProperty, value); }
        }
        /// <summary>
        /// DataAdapter is the only pair in the Data category. Its type, TreeMapDataAdapterBase,
        /// lets any adapter subclass be set in a style.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "DataAdapter")]
        [Category("Data")]
        public TreeMapDataAdapterBase DataAdapter{
            // Same read path as Colorizer, but the value is cast to TreeMapDataAdapterBase under
            // DataAdapterProperty.
            get { return GetValue<TreeMapDataAdapterBase>(TreeMapControl.DataAdapterProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.DataAdapterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "DataAdapter")]
        [Category("Data")]
        public System.Windows.Markup.MarkupExtension DataAdapter_Source {
            // The markup-extension form of DataAdapter, keyed by DataAdapterProperty, so a binding
            // can supply the adapter instead of a fixed instance.
            get { return GetSource_(TreeMapControl.DataAdapterProperty); }
            set { SetSource(TreeMapControl.DataAdapterProperty, value); }
        }
        /// <summary>
        /// EnableHighlighting is a bool, so GetValue&lt;bool&gt; yields a value type and this
        /// getter can never return null.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "EnableHighlighting")]
        [Category("Behavior")]
        public bool EnableHighlighting{
            get { return GetValue<bool>(TreeMapControl.EnableHighlightingProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.EnableHighlightingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "EnableHighlighting")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension EnableHighlighting_Source {
            // A bool property can still be fed by a markup extension through this member, for
            // example a binding to a view-model flag.
            get { return GetSource_(TreeMapControl.EnableHighlightingProperty); }
            set { SetSource(TreeMapControl.EnableHighlightingProperty, value); }
        }
        /// <summary>
        /// GroupHeaderContentTemplate and the other DataTemplate members carry no Category
        /// attribute, so a property grid lists them under its default group.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "GroupHeaderContentTemplate")]
        public DataTemplate GroupHeaderContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.GroupHeaderContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.GroupHeaderContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "GroupHeaderContentTemplate")]
        public System.Windows.Markup.MarkupExtension GroupHeaderContentTemplate_Source {
            get { return GetSource_(TreeMapControl.GroupHeaderContentTemplateProperty); }
            set { SetSource(TreeMapControl.GroupHeaderContentTemplateProperty, value); }
        }
        /// <summary>
        /// LayoutAlgorithm is the only pair in the Layout category. It is typed as
        /// TreeMapLayoutAlgorithmBase, so any algorithm subclass fits.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "LayoutAlgorithm")]
        [Category("Layout")]
        public TreeMapLayoutAlgorithmBase LayoutAlgorithm{
            get { return GetValue<TreeMapLayoutAlgorithmBase>(TreeMapControl.LayoutAlgorithmProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.LayoutAlgorithmProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "LayoutAlgorithm")]
        [Category("Layout")]
        public System.Windows.Markup.MarkupExtension LayoutAlgorithm_Source {
            // Keyed by LayoutAlgorithmProperty, like the typed LayoutAlgorithm member above it.
            get { return GetSource_(TreeMapControl.LayoutAlgorithmProperty); }
            set { SetSource(TreeMapControl.LayoutAlgorithmProperty, value); }
        }
        /// <summary>
        /// LeafContentTemplate has the same shape as GroupHeaderContentTemplate and differs only in
        /// its dependency property identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "LeafContentTemplate")]
        public DataTemplate LeafContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.LeafContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.LeafContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "LeafContentTemplate")]
        public System.Windows.Markup.MarkupExtension LeafContentTemplate_Source {
            get { return GetSource_(TreeMapControl.LeafContentTemplateProperty); }
            set { SetSource(TreeMapControl.LeafContentTemplateProperty, value); }
        }
        /// <summary>
        /// SelectedItem is typed as object, so GetValue&lt;object&gt; does no narrowing, and the
        /// setter accepts any item.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItem")]
        public object SelectedItem{
            get { return GetValue<object>(TreeMapControl.SelectedItemProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItem")]
        public System.Windows.Markup.MarkupExtension SelectedItem_Source {
            get { return GetSource_(TreeMapControl.SelectedItemProperty); }
            set { SetSource(TreeMapControl.SelectedItemProperty, value); }
        }
        /// <summary>
        /// SelectedItems is exposed as the non-generic IList. The setter hands over the list
        /// reference as given; this class makes no copy.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItems")]
        public System.Collections.IList SelectedItems{
            get { return GetValue<System.Collections.IList>(TreeMapControl.SelectedItemsProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectedItemsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItems")]
        public System.Windows.Markup.MarkupExtension SelectedItems_Source {
            get { return GetSource_(TreeMapControl.SelectedItemsProperty); }
            set { SetSource(TreeMapControl.SelectedItemsProperty, value); }
        }
        /// <summary>
        /// The SelectionMode type here resolves through the namespaces imported at the top of the
        /// file; System.Windows.Controls is not among them.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectionMode")]
        [Category("Behavior")]
        public SelectionMode SelectionMode{
            get { return GetValue<SelectionMode>(TreeMapControl.SelectionModeProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectionModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectionMode")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension SelectionMode_Source {
            get { return GetSource_(TreeMapControl.SelectionModeProperty); }
            set { SetSource(TreeMapControl.SelectionModeProperty, value); }
        }
        /// <summary>
        /// The seven ToolTip pairs from here to ToolTipTemplate each follow the typed-plus-_Source
        /// pattern with their own TreeMapControl identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipContentTemplate")]
        public DataTemplate ToolTipContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipContentTemplate")]
        public System.Windows.Markup.MarkupExtension ToolTipContentTemplate_Source {
            get { return GetSource_(TreeMapControl.ToolTipContentTemplateProperty); }
            set { SetSource(TreeMapControl.ToolTipContentTemplateProperty, value); }
        }
        /// <summary>
        /// Like EnableHighlighting, ToolTipEnabled is a bool read through GetValue&lt;bool&gt;, and
        /// it is grouped under Behavior.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipEnabled")]
        [Category("Behavior")]
        public bool ToolTipEnabled{
            get { return GetValue<bool>(TreeMapControl.ToolTipEnabledProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipEnabledProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipEnabled")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ToolTipEnabled_Source {
            get { return GetSource_(TreeMapControl.ToolTipEnabledProperty); }
            set { SetSource(TreeMapControl.ToolTipEnabledProperty, value); }
        }
        /// <summary>
        /// ToolTipGroupContentTemplate is a DataTemplate kept under its own identifier, distinct
        /// from ToolTipContentTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupContentTemplate")]
        public DataTemplate ToolTipGroupContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipGroupContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipGroupContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupContentTemplate")]
        public System.Windows.Markup.MarkupExtension ToolTipGroupContentTemplate_Source {
            get { return GetSource_(TreeMapControl.ToolTipGroupContentTemplateProperty); }
            set { SetSource(TreeMapControl.ToolTipGroupContentTemplateProperty, value); }
        }
        /// <summary>
        /// ToolTipGroupPattern is held as a plain string; this class applies no format checking to
        /// it.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupPattern")]
        [Category("Appearance")]
        public string ToolTipGroupPattern{
            get { return GetValue<string>(TreeMapControl.ToolTipGroupPatternProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipGroupPatternProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupPattern")]
        [Category("Appearance")]
        public System.Windows.Markup.MarkupExtension ToolTipGroupPattern_Source {
            get { return GetSource_(TreeMapControl.ToolTipGroupPatternProperty); }
            set { SetSource(TreeMapControl.ToolTipGroupPatternProperty, value); }
        }
        /// <summary>
        /// ToolTipOptions is passed through as the ToolTipOptions type itself, with no conversion
        /// in either accessor.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipOptions")]
        [Category("Behavior")]
        public ToolTipOptions ToolTipOptions{
            get { return GetValue<ToolTipOptions>(TreeMapControl.ToolTipOptionsProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipOptions")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension ToolTipOptions_Source {
            get { return GetSource_(TreeMapControl.ToolTipOptionsProperty); }
            set { SetSource(TreeMapControl.ToolTipOptionsProperty, value); }
        }
        /// <summary>
        /// ToolTipPattern is the string counterpart of ToolTipGroupPattern and is stored under
        /// ToolTipPatternProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipPattern")]
        [Category("Appearance")]
        public string ToolTipPattern{
            get { return GetValue<string>(TreeMapControl.ToolTipPatternProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipPatternProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipPattern")]
        [Category("Appearance")]
        public System.Windows.Markup.MarkupExtension ToolTipPattern_Source {
            get { return GetSource_(TreeMapControl.ToolTipPatternProperty); }
            set { SetSource(TreeMapControl.ToolTipPatternProperty, value); }
        }
        /// <summary>
        /// ToolTipTemplate is the last DataTemplate member and has no Category, like the other
        /// templates.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipTemplate")]
        public DataTemplate ToolTipTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipTemplate")]
        public System.Windows.Markup.MarkupExtension ToolTipTemplate_Source {
            get { return GetSource_(TreeMapControl.ToolTipTemplateProperty); }
            set { SetSource(TreeMapControl.ToolTipTemplateProperty, value); }
        }
        /// <summary>
        /// The property shares its name with its type, TreeMapStyle. C# allows this, and the
        /// generic argument in the getter still resolves to the type.
        /// </summary>
        [DXTypedStyleDescription(typeof(TreeMapControl), "TreeMapStyle")]
        [Category("Appearance")]
        public TreeMapStyle TreeMapStyle{
            get { return GetValue<TreeMapStyle>(TreeMapControl.TreeMapStyleProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.TreeMapStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "TreeMapStyle")]
        [Category("Appearance")]
        public System.Windows.Markup.MarkupExtension TreeMapStyle_Source {
            // The final _Source member, keyed by TreeMapStyleProperty in the Appearance category
            // like its typed twin.
            get { return GetSource_(TreeMapControl.TreeMapStyleProperty); }
            set { SetSource(TreeMapControl.TreeMapStyleProperty, value); }
        }
    }
}
