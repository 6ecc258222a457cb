/*
 * Gives TabbedGroup a typed style and a typed trigger extension. Each forwards property access to
 * the inherited GetValue, SetValue, GetSource_ and SetSource helpers, keyed by TabbedGroup
 * dependency properties. The style is also the base of DocumentGroupStyle, which overrides
 * GetTargetType again to target DocumentGroup.
 */
namespace DevExpress.Xpf.Docking.TypedStyles {
    using DevExpress.Xpf.Layout.Core;
    public class TabbedGroupStyle : LayoutGroupStyle {
        /// <summary>
        /// Targets TabbedGroup. A derived style such as DocumentGroupStyle replaces this with its
        /// own type while keeping ShowTabForSinglePage available.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.TabbedGroup); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.TabbedGroup), "ShowTabForSinglePage")]
        public bool ShowTabForSinglePage {
            get { return GetValue<System.Boolean>(TabbedGroup.ShowTabForSinglePageProperty, typeof(DevExpress.Xpf.Docking.TabbedGroup)); }
            set { SetValue(TabbedGroup.ShowTabForSinglePageProperty, value); }
        }
        /// <summary>
        /// Markup-extension source for ShowTabForSinglePage, sharing its property key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.TabbedGroup), "ShowTabForSinglePage")]
        public System.Windows.Markup.MarkupExtension ShowTabForSinglePage_Source {
            get { return GetSource_(TabbedGroup.ShowTabForSinglePageProperty); }
            set { SetSource(TabbedGroup.ShowTabForSinglePageProperty, value); }
        }
    }
    /// <summary>
    /// The trigger extension offers FloatState and IsMaximized, which the style class has no
    /// accessor for. Both are read through keys reached via the TabbedGroup type name.
    /// </summary>
    public class TabbedGroupTriggerExtension : LayoutGroupTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.TabbedGroup), "ShowTabForSinglePage")]
        public bool ShowTabForSinglePage {
            get { return GetValue<System.Boolean>(TabbedGroup.ShowTabForSinglePageProperty, typeof(DevExpress.Xpf.Docking.TabbedGroup)); }
            set { SetValue(TabbedGroup.ShowTabForSinglePageProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.TabbedGroup), "FloatState")]
        public FloatState FloatState {
            get { return GetValue<FloatState>(TabbedGroup.FloatStateProperty, typeof(DevExpress.Xpf.Docking.TabbedGroup)); }
            set { SetValue(TabbedGroup.FloatStateProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets a value whether an item element is in maximized state.
        ///</para>
        ///</summary>
        ///<value>true if an item element is maximized, otherwise false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.TabbedGroup), "IsMaximized")]
        [System.ComponentModel.Category("Layout")]
        public bool IsMaximized {
            // The Layout category groups this property in a property grid. The order of this
            // attribute relative to the description attribute has no effect.
            get { return GetValue<System.Boolean>(TabbedGroup.IsMaximizedProperty, typeof(DevExpress.Xpf.Docking.TabbedGroup)); }
            set { SetValue(TabbedGroup.IsMaximizedProperty, value); }
        }
    }
}
