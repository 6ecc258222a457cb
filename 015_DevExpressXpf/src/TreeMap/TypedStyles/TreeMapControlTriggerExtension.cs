/*
 * Supplies typed TreeMapControl properties to a trigger extension. It has only the typed value
 * members, without the MarkupExtension _Source members that TreeMapControlStyle pairs with each
 * one. Each getter reads through the inherited GetValue<T>, passing the TreeMapControl dependency
 * property identifier and the owner type. Each setter passes the identifier and the value to
 * SetValue. As a result, the trigger addresses the same seventeen TreeMapControl properties as the
 * style class, in the same order and with the same attributes.
 */
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TreeMap;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
namespace DevExpress.Xpf.TreeMap.TypedStyles {
    /// <summary>
    /// The class derives from ControlTriggerExtension rather than ControlStyle and does not
    /// override GetTargetType. A TreeMapControl property added to one of these classes needs the
    /// matching member in the other for both to keep addressing the same set.
    /// </summary>
    public class TreeMapControlTriggerExtension :  System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(TreeMapControl), "Colorizer")]
        [Category("Appearance")]
        public TreeMapColorizerBase Colorizer{
            // Reads ColorizerProperty typed as TreeMapColorizerBase, with TreeMapControl as the
            // owner, exactly as the style's Colorizer getter does.
            get { return GetValue<TreeMapColorizerBase>(TreeMapControl.ColorizerProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ColorizerProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "DataAdapter")]
        [Category("Data")]
        public TreeMapDataAdapterBase DataAdapter{
            // Any TreeMapDataAdapterBase subclass can be given as the value for this trigger.
            get { return GetValue<TreeMapDataAdapterBase>(TreeMapControl.DataAdapterProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.DataAdapterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "EnableHighlighting")]
        [Category("Behavior")]
        public bool EnableHighlighting{
            // The value is a bool, so this getter cannot return null.
            get { return GetValue<bool>(TreeMapControl.EnableHighlightingProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.EnableHighlightingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "GroupHeaderContentTemplate")]
        public DataTemplate GroupHeaderContentTemplate{
            // Template members here pass the DataTemplate reference to SetValue as given, with no
            // copying in this class.
            get { return GetValue<DataTemplate>(TreeMapControl.GroupHeaderContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.GroupHeaderContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "LayoutAlgorithm")]
        [Category("Layout")]
        public TreeMapLayoutAlgorithmBase LayoutAlgorithm{
            // Reads LayoutAlgorithmProperty, the same key the style's LayoutAlgorithm pair uses.
            get { return GetValue<TreeMapLayoutAlgorithmBase>(TreeMapControl.LayoutAlgorithmProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.LayoutAlgorithmProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "LeafContentTemplate")]
        public DataTemplate LeafContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.LeafContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.LeafContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItem")]
        public object SelectedItem{
            // GetValue<object> applies no narrowing, so whatever object was set comes back with
            // its own type.
            get { return GetValue<object>(TreeMapControl.SelectedItemProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectedItemProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectedItems")]
        public System.Collections.IList SelectedItems{
            // The IList reference is passed through unchanged in both directions.
            get { return GetValue<System.Collections.IList>(TreeMapControl.SelectedItemsProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectedItemsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "SelectionMode")]
        [Category("Behavior")]
        public SelectionMode SelectionMode{
            // Uses the same SelectionMode type as the style class, resolved through this file's
            // imports.
            get { return GetValue<SelectionMode>(TreeMapControl.SelectionModeProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.SelectionModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipContentTemplate")]
        public DataTemplate ToolTipContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipEnabled")]
        [Category("Behavior")]
        public bool ToolTipEnabled{
            // ToolTipEnabled is read as a bool under ToolTipEnabledProperty, matching the style
            // member.
            get { return GetValue<bool>(TreeMapControl.ToolTipEnabledProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipEnabledProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupContentTemplate")]
        public DataTemplate ToolTipGroupContentTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipGroupContentTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipGroupContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipGroupPattern")]
        [Category("Appearance")]
        public string ToolTipGroupPattern{
            // The pattern is kept as a plain string with no validation in this class.
            get { return GetValue<string>(TreeMapControl.ToolTipGroupPatternProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipGroupPatternProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipOptions")]
        [Category("Behavior")]
        public ToolTipOptions ToolTipOptions{
            // ToolTipOptions is passed through with no conversion in either accessor.
            get { return GetValue<ToolTipOptions>(TreeMapControl.ToolTipOptionsProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipPattern")]
        [Category("Appearance")]
        public string ToolTipPattern{
            // ToolTipPattern is stored under ToolTipPatternProperty, separate from the group
            // pattern above.
            get { return GetValue<string>(TreeMapControl.ToolTipPatternProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipPatternProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "ToolTipTemplate")]
        public DataTemplate ToolTipTemplate{
            get { return GetValue<DataTemplate>(TreeMapControl.ToolTipTemplateProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.ToolTipTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TreeMapControl), "TreeMapStyle")]
        [Category("Appearance")]
        public TreeMapStyle TreeMapStyle{
            // TreeMapStyle shares its name with its type here as well; the generic argument still
            // resolves to the type.
            get { return GetValue<TreeMapStyle>(TreeMapControl.TreeMapStyleProperty, typeof(TreeMapControl)); }
            set { SetValue(TreeMapControl.TreeMapStyleProperty, value); }
        }
    }
}
