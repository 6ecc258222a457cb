/*
 * Exposes TileLayoutControl's dependency properties as typed CLR properties on a style class and
 * on a trigger extension class. Each plain property reads through GetValue, passing its dependency
 * property and TileLayoutControl as owner type, and writes through SetValue on the same dependency
 * property. On the style class every plain property has a _Source twin that handles a
 * MarkupExtension for that same dependency property through GetSource_ and SetSource. The trigger
 * extension declares only the plain properties. Both classes derive from their FlowLayoutControl
 * counterparts, so whatever those expose is available here too.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.LayoutControl.TypedStyles {
    /// <summary>
    /// GetTargetType is overridden to return TileLayoutControl, replacing whatever type the
    /// FlowLayoutControlStyle base reports, while the base's members stay inherited.
    /// </summary>
    public class TileLayoutControlStyle : FlowLayoutControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(TileLayoutControl);
        }
        /// <summary>
        /// Writing true in a style calls
        /// SetValue(TileLayoutControl.AllowGroupHeaderEditingProperty, true). Reading hands
        /// GetValue&lt;bool&gt; the same dependency property together with
        /// typeof(TileLayoutControl).
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "AllowGroupHeaderEditing")]
        public bool AllowGroupHeaderEditing {
            get { return GetValue<bool>(TileLayoutControl.AllowGroupHeaderEditingProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.AllowGroupHeaderEditingProperty, value); }
        }
        /// <summary>
        /// MarkupExtension form of AllowGroupHeaderEditing, aimed at the same dependency property.
        /// Its description attribute uses the plain property name, the same as its typed twin.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "AllowGroupHeaderEditing")]
        public System.Windows.Markup.MarkupExtension AllowGroupHeaderEditing_Source {
            get { return GetSource_(TileLayoutControl.AllowGroupHeaderEditingProperty); }
            set { SetSource(TileLayoutControl.AllowGroupHeaderEditingProperty, value); }
        }
        /// <summary>
        /// GroupHeaderSpace is a double, so a style giving 12 stores 12 through SetValue on
        /// GroupHeaderSpaceProperty. This wrapper performs no range check of its own.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderSpace")]
        public double GroupHeaderSpace {
            get { return GetValue<double>(TileLayoutControl.GroupHeaderSpaceProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderSpaceProperty, value); }
        }
        /// <summary>
        /// Lets GroupHeaderSpace come from a MarkupExtension rather than a literal double; it still
        /// targets GroupHeaderSpaceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderSpace")]
        public System.Windows.Markup.MarkupExtension GroupHeaderSpace_Source {
            get { return GetSource_(TileLayoutControl.GroupHeaderSpaceProperty); }
            set { SetSource(TileLayoutControl.GroupHeaderSpaceProperty, value); }
        }
        /// <summary>
        /// A nested System.Windows.Style for group headers, stored on GroupHeaderStyleProperty. The
        /// wrapper forwards whatever it is given without checking it.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderStyle")]
        public System.Windows.Style GroupHeaderStyle {
            get { return GetValue<System.Windows.Style>(TileLayoutControl.GroupHeaderStyleProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderStyle")]
        public System.Windows.Markup.MarkupExtension GroupHeaderStyle_Source {
            get { return GetSource_(TileLayoutControl.GroupHeaderStyleProperty); }
            set { SetSource(TileLayoutControl.GroupHeaderStyleProperty, value); }
        }
        /// <summary>
        /// DataTemplate for group headers, handed straight to SetValue on
        /// GroupHeaderTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderTemplate")]
        public System.Windows.DataTemplate GroupHeaderTemplate {
            get { return GetValue<System.Windows.DataTemplate>(TileLayoutControl.GroupHeaderTemplateProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderTemplate")]
        public System.Windows.Markup.MarkupExtension GroupHeaderTemplate_Source {
            get { return GetSource_(TileLayoutControl.GroupHeaderTemplateProperty); }
            set { SetSource(TileLayoutControl.GroupHeaderTemplateProperty, value); }
        }
        /// <summary>
        /// Holds an ICommand on TileClickCommandProperty. This wrapper only stores and reads the
        /// command; nothing here invokes it.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "TileClickCommand")]
        public System.Windows.Input.ICommand TileClickCommand {
            get { return GetValue<System.Windows.Input.ICommand>(TileLayoutControl.TileClickCommandProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.TileClickCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "TileClickCommand")]
        public System.Windows.Markup.MarkupExtension TileClickCommand_Source {
            get { return GetSource_(TileLayoutControl.TileClickCommandProperty); }
            set { SetSource(TileLayoutControl.TileClickCommandProperty, value); }
        }
        /// <summary>
        /// GroupHeader is typed object, so any content can be stored on GroupHeaderProperty, and
        /// GetValue&lt;object&gt; reads it back without conversion.
        /// </summary>
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeader")]
        public object GroupHeader {
            get { return GetValue<object>(TileLayoutControl.GroupHeaderProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeader")]
        public System.Windows.Markup.MarkupExtension GroupHeader_Source {
            get { return GetSource_(TileLayoutControl.GroupHeaderProperty); }
            set { SetSource(TileLayoutControl.GroupHeaderProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side counterpart with the same six typed properties as the style, each tied to the
    /// identical TileLayoutControl dependency property. No _Source variants are declared here.
    /// </summary>
    public class TileLayoutControlTriggerExtension : FlowLayoutControlTriggerExtension {
        [DXTypedStyleDescription(typeof(TileLayoutControl), "AllowGroupHeaderEditing")]
        public bool AllowGroupHeaderEditing {
            get { return GetValue<bool>(TileLayoutControl.AllowGroupHeaderEditingProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.AllowGroupHeaderEditingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderSpace")]
        public double GroupHeaderSpace {
            get { return GetValue<double>(TileLayoutControl.GroupHeaderSpaceProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderSpaceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderStyle")]
        public System.Windows.Style GroupHeaderStyle {
            get { return GetValue<System.Windows.Style>(TileLayoutControl.GroupHeaderStyleProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeaderTemplate")]
        public System.Windows.DataTemplate GroupHeaderTemplate {
            get { return GetValue<System.Windows.DataTemplate>(TileLayoutControl.GroupHeaderTemplateProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "TileClickCommand")]
        public System.Windows.Input.ICommand TileClickCommand {
            get { return GetValue<System.Windows.Input.ICommand>(TileLayoutControl.TileClickCommandProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.TileClickCommandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(TileLayoutControl), "GroupHeader")]
        public object GroupHeader {
            get { return GetValue<object>(TileLayoutControl.GroupHeaderProperty, typeof(TileLayoutControl)); }
            set {SetValue(TileLayoutControl.GroupHeaderProperty, value); }
        }
    }
}
