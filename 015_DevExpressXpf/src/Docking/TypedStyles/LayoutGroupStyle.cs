namespace DevExpress.Xpf.Docking.TypedStyles {
    /// <summary>
    /// Typed style for LayoutGroup. Each group setting appears twice: once as a plain CLR property
    /// for a literal value, and once as a "_Source" property for a markup extension such as a
    /// binding. Both members of a pair use the same dependency property key, so they configure the
    /// same LayoutGroup setting.
    /// </summary>
    public class LayoutGroupStyle : BaseLayoutItemStyle {
        ///<summary>
        /// Gets or sets whether an end-user can expand and collapse the current group.
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AllowExpand")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowExpand {
            // The second argument names the owner type the base class reads the value against.
            // Keep it the same as GetTargetType so reads and writes agree on one type.
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.AllowExpandProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            // Writes into the style's setter for AllowExpandProperty, not into any live group. The
            // value reaches a group only once the style is applied.
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.AllowExpandProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether an end-user can expand and collapse the current group.
        ///</summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AllowExpand")]
        public System.Windows.Markup.MarkupExtension AllowExpand_Source {
            // Returns the markup extension stored for this property. The plain AllowExpand member
            // shares the same key, so edit both together when renaming or retargeting.
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.AllowExpandProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.AllowExpandProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether an end-user can change the sizes of layout items within the current group.
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AllowSplitters")]
        [System.ComponentModel.Category("Layout")]
        public System.Nullable<System.Boolean> AllowSplitters {
            // Nullable, so null is a third state distinct from false. Callers must not collapse
            // null to false when reading it back.
            get { return this.GetValue<System.Nullable<System.Boolean>>(global::DevExpress.Xpf.Docking.LayoutGroup.AllowSplittersProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.AllowSplittersProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether an end-user can change the sizes of layout items within the current group.
        ///</summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AllowSplitters")]
        public System.Windows.Markup.MarkupExtension AllowSplitters_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.AllowSplittersProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.AllowSplittersProperty, value); }
        }
        ///<summary>
        /// Returns or sets the positioning of scroll buttons on scroll changes in the group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AutoScrollOnOverflow")]
        public global::DevExpress.Xpf.Docking.AutoScrollOnOverflow AutoScrollOnOverflow {
            get { return this.GetValue<global::DevExpress.Xpf.Docking.AutoScrollOnOverflow>(global::DevExpress.Xpf.Docking.LayoutGroup.AutoScrollOnOverflowProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.AutoScrollOnOverflowProperty, value); }
        }
        ///<summary>
        /// Returns or sets the positioning of scroll buttons on scroll changes in the group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "AutoScrollOnOverflow")]
        public System.Windows.Markup.MarkupExtension AutoScrollOnOverflow_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.AutoScrollOnOverflowProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.AutoScrollOnOverflowProperty, value); }
        }
        ///<summary>
        /// Gets or sets the caption orientation for the layout items contained in the current group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionOrientation">LayoutItem.CaptionOrientation</see> 
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "CaptionOrientation")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Controls.Orientation CaptionOrientation {
            get { return this.GetValue<System.Windows.Controls.Orientation>(global::DevExpress.Xpf.Docking.LayoutGroup.CaptionOrientationProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.CaptionOrientationProperty, value); }
        }
        ///<summary>
        /// Gets or sets the caption orientation for the layout items contained in the current group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionOrientation">LayoutItem.CaptionOrientation</see> 
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "CaptionOrientation")]
        public System.Windows.Markup.MarkupExtension CaptionOrientation_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.CaptionOrientationProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.CaptionOrientationProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether the layout group contains the specified ControlItemsSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ControlItemsHost")]
        [System.ComponentModel.Category("Behavior")]
        public System.Nullable<System.Boolean> ControlItemsHost {
            // Nullable like AllowSplitters, so null and false are separate stored values.
            get { return this.GetValue<System.Nullable<System.Boolean>>(global::DevExpress.Xpf.Docking.LayoutGroup.ControlItemsHostProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ControlItemsHostProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether the layout group contains the specified ControlItemsSource.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ControlItemsHost")]
        public System.Windows.Markup.MarkupExtension ControlItemsHost_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ControlItemsHostProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ControlItemsHostProperty, value); }
        }
        ///<summary>
        /// Gets or sets the manner in which the content of a tabbed group is cached, when the selected tab is changed.
        /// </summary>
        [System.Obsolete("Use the TabContentCacheMode property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DestroyContentOnTabSwitching")]
        public bool DestroyContentOnTabSwitching {
            // Marked obsolete and hidden from designers and IntelliSense, but it still writes its
            // own dependency property. Styles that set it keep working alongside
            // TabContentCacheMode.
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyContentOnTabSwitchingProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyContentOnTabSwitchingProperty, value); }
        }
        ///<summary>
        /// Gets or sets the manner in which the content of a tabbed group is cached, when the selected tab is changed.
        /// </summary>
        [System.Obsolete("Use the TabContentCacheMode property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DestroyContentOnTabSwitching")]
        public System.Windows.Markup.MarkupExtension DestroyContentOnTabSwitching_Source {
            // Hidden binding counterpart of the obsolete property. It carries the same Obsolete
            // and browsability attributes, so both halves of the pair stay equally hidden.
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyContentOnTabSwitchingProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyContentOnTabSwitchingProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether a layout group destroys its nested items when the group is closed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DestroyOnClosingChildren")]
        [System.ComponentModel.Category("Behavior")]
        public bool DestroyOnClosingChildren {
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyOnClosingChildrenProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyOnClosingChildrenProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether a layout group destroys its nested items when the group is closed.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DestroyOnClosingChildren")]
        public System.Windows.Markup.MarkupExtension DestroyOnClosingChildren_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyOnClosingChildrenProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.DestroyOnClosingChildrenProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between items within the currently rendered layout group. 
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DockItemInterval")]
        [System.ComponentModel.Category("Layout")]
        public System.Double DockItemInterval {
            // Interval in device-independent units as a double. No range is enforced here; any
            // check happens on LayoutGroup itself.
            get { return this.GetValue<System.Double>(global::DevExpress.Xpf.Docking.LayoutGroup.DockItemIntervalProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.DockItemIntervalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between items within the currently rendered layout group. 
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "DockItemInterval")]
        public System.Windows.Markup.MarkupExtension DockItemInterval_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.DockItemIntervalProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.DockItemIntervalProperty, value); }
        }
        ///<summary>
        /// Returns whether the currently rendered layout group is in the expanded state or not. 
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "Expanded")]
        public bool Expanded {
            // Sets the initial expanded state through the style. A value set locally on a group
            // takes precedence over a style setter under the usual WPF value precedence.
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.ExpandedProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ExpandedProperty, value); }
        }
        ///<summary>
        /// Returns whether the currently rendered layout group is in the expanded state or not. 
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "Expanded")]
        public System.Windows.Markup.MarkupExtension Expanded_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ExpandedProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ExpandedProperty, value); }
        }
        ///<summary>
        /// Specifies whether a tab header row has a fixed size, when a number of contained tabs is more than one and the <b>ItemsStackPanel</b> display mode is disabled. 
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "FixedMultiLineTabHeaders")]
        public bool FixedMultiLineTabHeaders {
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.FixedMultiLineTabHeadersProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.FixedMultiLineTabHeadersProperty, value); }
        }
        ///<summary>
        /// Specifies whether a tab header row has a fixed size, when a number of contained tabs is more than one and the <b>ItemsStackPanel</b> display mode is disabled. 
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "FixedMultiLineTabHeaders")]
        public System.Windows.Markup.MarkupExtension FixedMultiLineTabHeaders_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.FixedMultiLineTabHeadersProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.FixedMultiLineTabHeadersProperty, value); }
        }
        ///<summary>
        /// Gets or sets the style of the border enclosing the layout group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupBorderStyle")]
        [System.ComponentModel.Category("Content")]
        public global::DevExpress.Xpf.Docking.GroupBorderStyle GroupBorderStyle {
            get { return this.GetValue<global::DevExpress.Xpf.Docking.GroupBorderStyle>(global::DevExpress.Xpf.Docking.LayoutGroup.GroupBorderStyleProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.GroupBorderStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets the style of the border enclosing the layout group.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupBorderStyle")]
        public System.Windows.Markup.MarkupExtension GroupBorderStyle_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.GroupBorderStyleProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.GroupBorderStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template that defines the layout structure of the group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupTemplate")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.DataTemplate GroupTemplate {
            // A null template is stored as a null setter value, not treated as "unset".
            get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template that defines the layout structure of the group.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupTemplate")]
        public System.Windows.Markup.MarkupExtension GroupTemplate_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the data template selector that returns an appropriate template for each non-readonly layout item in the layout group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupTemplateSelector")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Controls.DataTemplateSelector GroupTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the data template selector that returns an appropriate template for each non-readonly layout item in the layout group.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "GroupTemplateSelector")]
        public System.Windows.Markup.MarkupExtension GroupTemplateSelector_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateSelectorProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.GroupTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets how the LayoutGroup colors its content depending on its position in a DockingManager.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "HasAccent")]
        [System.ComponentModel.Category("Layout")]
        public System.Nullable<System.Boolean> HasAccent {
            // Nullable, so null stays distinct from an explicit false.
            get { return this.GetValue<System.Nullable<System.Boolean>>(global::DevExpress.Xpf.Docking.LayoutGroup.HasAccentProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.HasAccentProperty, value); }
        }
        ///<summary>
        /// Gets or sets how the LayoutGroup colors its content depending on its position in a DockingManager.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "HasAccent")]
        public System.Windows.Markup.MarkupExtension HasAccent_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.HasAccentProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.HasAccentProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template used to display captions of all layout items within the layout group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionTemplate">LayoutItem.CaptionTemplate</see>
        ///  property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemCaptionTemplate")]
        public System.Windows.DataTemplate ItemCaptionTemplate {
            // The group pushes this value down to nested items, so setting it here affects their
            // caption template as well.
            get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template used to display captions of all layout items within the layout group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionTemplate">LayoutItem.CaptionTemplate</see>
        ///  property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemCaptionTemplate")]
        public System.Windows.Markup.MarkupExtension ItemCaptionTemplate_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template selector that returns appropriate templates for captions of layout items.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionTemplateSelector">LayoutItem.CaptionTemplateSelector</see> 
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemCaptionTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ItemCaptionTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template selector that returns appropriate templates for captions of layout items.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionTemplateSelector">LayoutItem.CaptionTemplateSelector</see> 
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemCaptionTemplateSelector")]
        public System.Windows.Markup.MarkupExtension ItemCaptionTemplateSelector_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateSelectorProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemCaptionTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template used to display content of all layout items within the layout group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.ContentTemplate">LayoutItem.ContentTemplate</see>
        ///  property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemContentTemplate")]
        public System.Windows.DataTemplate ItemContentTemplate {
            // The group pushes this value down to nested items' ContentTemplate, in the same way
            // as ItemCaptionTemplate.
            get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template used to display content of all layout items within the layout group.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.ContentTemplate">LayoutItem.ContentTemplate</see>
        ///  property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemContentTemplate")]
        public System.Windows.Markup.MarkupExtension ItemContentTemplate_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template selector that returns appropriate templates for contents of layout items.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.ContentTemplateSelector">LayoutItem.ContentTemplateSelector</see>  
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemContentTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ItemContentTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the template selector that returns appropriate templates for contents of layout items.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.ContentTemplateSelector">LayoutItem.ContentTemplateSelector</see>  
        /// property values of nested layout panels and items.
        /// </para>
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemContentTemplateSelector")]
        public System.Windows.Markup.MarkupExtension ItemContentTemplateSelector_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateSelectorProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemContentTemplateSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the appearance settings for layout item captions.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionAppearance">LayoutItem.CaptionAppearance</see>
        /// <para>
        /// property values of nested layout panels and items.
        /// </para></para>
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemsAppearance")]
        public global::DevExpress.Xpf.Docking.Appearance ItemsAppearance {
            // An Appearance object assigned here is held by the style setter. Every group using
            // this style receives that same reference.
            get { return this.GetValue<global::DevExpress.Xpf.Docking.Appearance>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsAppearanceProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsAppearanceProperty, value); }
        }
        ///<summary>
        /// Gets or sets the appearance settings for layout item captions.
        /// <para>
        /// This property synchronizes with the <see cref="DevExpress.Xpf.Docking.LayoutItem.CaptionAppearance">LayoutItem.CaptionAppearance</see>
        /// <para>
        /// property values of nested layout panels and items.
        /// </para></para>
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemsAppearance")]
        public System.Windows.Markup.MarkupExtension ItemsAppearance_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsAppearanceProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsAppearanceProperty, value); }
        }
        ///<summary>
        /// Gets or sets the collection containing objects that should be displayed as items within the current group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemsSource")]
        public System.Collections.IEnumerable ItemsSource {
            // The collection instance assigned here becomes the setter value. Every group that
            // takes the style receives that same collection reference.
            get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsSourceProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsSourceProperty, value); }
        }
        ///<summary>
        /// Gets or sets the collection containing objects that should be displayed as items within the current group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemsSource")]
        public System.Windows.Markup.MarkupExtension ItemsSource_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsSourceProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemsSourceProperty, value); }
        }
        ///<summary>
        /// Gets or sets the style settings that should be applied to all layout items in the layout group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemStyle")]
        public System.Windows.Style ItemStyle {
            // The style instance is held as a setter value and shared by all groups that use this
            // style.
            get { return this.GetValue<System.Windows.Style>(global::DevExpress.Xpf.Docking.LayoutGroup.ItemStyleProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ItemStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets the style settings that should be applied to all layout items in the layout group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ItemStyle")]
        public System.Windows.Markup.MarkupExtension ItemStyle_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ItemStyleProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ItemStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether the last item should span the remaining space in a group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LastChildFill")]
        public bool LastChildFill {
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.LastChildFillProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.LastChildFillProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether the last item should span the remaining space in a group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LastChildFill")]
        public System.Windows.Markup.MarkupExtension LastChildFill_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.LastChildFillProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.LastChildFillProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between layout items.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LayoutGroupInterval")]
        [System.ComponentModel.Category("Layout")]
        public System.Double LayoutGroupInterval {
            // Double spacing value with no validation in this class; validation, if any, belongs
            // to LayoutGroupIntervalProperty.
            get { return this.GetValue<System.Double>(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutGroupIntervalProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutGroupIntervalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between layout items.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LayoutGroupInterval")]
        public System.Windows.Markup.MarkupExtension LayoutGroupInterval_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutGroupIntervalProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutGroupIntervalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between layout items within the currently rendered layout group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LayoutItemInterval")]
        [System.ComponentModel.Category("Layout")]
        public System.Double LayoutItemInterval {
            // Same storage pattern as the other intervals: the raw double is passed straight to
            // the setter.
            get { return this.GetValue<System.Double>(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutItemIntervalProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutItemIntervalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the distance between layout items within the currently rendered layout group.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "LayoutItemInterval")]
        public System.Windows.Markup.MarkupExtension LayoutItemInterval_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutItemIntervalProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.LayoutItemIntervalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the orientation of the layout group.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "Orientation")]
        public System.Windows.Controls.Orientation Orientation {
            get { return this.GetValue<System.Windows.Controls.Orientation>(global::DevExpress.Xpf.Docking.LayoutGroup.OrientationProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.OrientationProperty, value); }
        }
        ///<summary>
        /// Gets or sets the orientation of the layout group.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "Orientation")]
        public System.Windows.Markup.MarkupExtension Orientation_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.OrientationProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.OrientationProperty, value); }
        }
        ///<summary>
        /// Gets or sets the index of a selected tab in a tabbed group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "SelectedTabIndex")]
        [System.ComponentModel.Category("TabHeader")]
        public System.Int32 SelectedTabIndex {
            // Index into the group's tabs. This class does no bounds check, so out-of-range or
            // negative values reach LayoutGroup unchanged.
            get { return this.GetValue<System.Int32>(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedTabIndexProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedTabIndexProperty, value); }
        }
        ///<summary>
        /// Gets or sets the index of a selected tab in a tabbed group.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "SelectedTabIndex")]
        public System.Windows.Markup.MarkupExtension SelectedTabIndex_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedTabIndexProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedTabIndexProperty, value); }
        }
        ///<summary>
        /// Gets or sets the layout item that should inherit the selection when the currently selected layout item is removed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "SelectionOnTabRemoval")]
        public global::DevExpress.Xpf.Docking.SelectionOnTabRemoval SelectionOnTabRemoval {
            get { return this.GetValue<global::DevExpress.Xpf.Docking.SelectionOnTabRemoval>(global::DevExpress.Xpf.Docking.LayoutGroup.SelectionOnTabRemovalProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.SelectionOnTabRemovalProperty, value); }
        }
        ///<summary>
        /// Gets or sets the layout item that should inherit the selection when the currently selected layout item is removed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "SelectionOnTabRemoval")]
        public System.Windows.Markup.MarkupExtension SelectionOnTabRemoval_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.SelectionOnTabRemovalProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.SelectionOnTabRemovalProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether tab headers are visible in the group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ShowTabHeaders")]
        public bool ShowTabHeaders {
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.ShowTabHeadersProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.ShowTabHeadersProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether tab headers are visible in the group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "ShowTabHeaders")]
        public System.Windows.Markup.MarkupExtension ShowTabHeaders_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.ShowTabHeadersProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.ShowTabHeadersProperty, value); }
        }
        ///<summary>
        /// Gets or sets the manner in which the content of a tabbed group is cached, when the selected tab is changed.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabContentCacheMode")]
        public global::DevExpress.Xpf.Core.TabContentCacheMode TabContentCacheMode {
            // Replacement for DestroyContentOnTabSwitching. Both members write separate dependency
            // properties, so a style that sets both hands both values to the group.
            get { return this.GetValue<global::DevExpress.Xpf.Core.TabContentCacheMode>(global::DevExpress.Xpf.Docking.LayoutGroup.TabContentCacheModeProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.TabContentCacheModeProperty, value); }
        }
        ///<summary>
        /// Gets or sets the manner in which the content of a tabbed group is cached, when the selected tab is changed.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabContentCacheMode")]
        public System.Windows.Markup.MarkupExtension TabContentCacheMode_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.TabContentCacheModeProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.TabContentCacheModeProperty, value); }
        }
        ///<summary>
        /// Gets or sets the layout type for tab headers of a tabbed group. 
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabHeaderLayoutType")]
        [System.ComponentModel.Category("TabHeader")]
        public global::DevExpress.Xpf.Layout.Core.TabHeaderLayoutType TabHeaderLayoutType {
            get { return this.GetValue<global::DevExpress.Xpf.Layout.Core.TabHeaderLayoutType>(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeaderLayoutTypeProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeaderLayoutTypeProperty, value); }
        }
        ///<summary>
        /// Gets or sets the layout type for tab headers of a tabbed group. 
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabHeaderLayoutType")]
        public System.Windows.Markup.MarkupExtension TabHeaderLayoutType_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeaderLayoutTypeProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeaderLayoutTypeProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether tab header widths should be automatically increased or decreased, when the <b>ItemsStackPanel</b> display mode is disabled.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabHeadersAutoFill")]
        public bool TabHeadersAutoFill {
            get { return this.GetValue<bool>(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeadersAutoFillProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeadersAutoFillProperty, value); }
        }
        ///<summary>
        /// Gets or sets whether tab header widths should be automatically increased or decreased, when the <b>ItemsStackPanel</b> display mode is disabled.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabHeadersAutoFill")]
        public System.Windows.Markup.MarkupExtension TabHeadersAutoFill_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeadersAutoFillProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.TabHeadersAutoFillProperty, value); }
        }
        ///<summary>
        /// Gets or sets the presentation settings of tab headers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabItemContainerStyle")]
        public System.Windows.Style TabItemContainerStyle {
            // Shared style instance, applied through the setter to every group using this typed
            // style.
            get { return this.GetValue<System.Windows.Style>(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets the presentation settings of tab headers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabItemContainerStyle")]
        public System.Windows.Markup.MarkupExtension TabItemContainerStyle_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleProperty, value); }
        }
        ///<summary>
        /// Gets or sets the selector that returns an appropriate presentation style for every given tab header.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabItemContainerStyleSelector")]
        public System.Windows.Controls.StyleSelector TabItemContainerStyleSelector {
            get { return this.GetValue<System.Windows.Controls.StyleSelector>(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleSelectorProperty, typeof(global::DevExpress.Xpf.Docking.LayoutGroup)); }
            set { SetValue(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleSelectorProperty, value); }
        }
        ///<summary>
        /// Gets or sets the selector that returns an appropriate presentation style for every given tab header.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "TabItemContainerStyleSelector")]
        public System.Windows.Markup.MarkupExtension TabItemContainerStyleSelector_Source {
            get { return GetSource_(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleSelectorProperty); }
            set { SetSource(global::DevExpress.Xpf.Docking.LayoutGroup.TabItemContainerStyleSelectorProperty, value); }
        }
        ///<summary>
        /// Raised each time after the selected layout item within the current layout group is changed.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Docking.LayoutGroup), "SelectedItemChanged")]
        public event DevExpress.Xpf.Docking.Base.SelectedItemChangedEventHandler SelectedItemChanged
        {
            // Registers the handler against the routed event on the style through AddHandler,
            // rather than on any group instance. Groups receive it only when the style is applied.
            add { AddHandler(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedItemChangedEvent, value); }
            // Removal uses the same routed event key. A handler added through a different event
            // key would not be removed here.
            remove { RemoveHandler(global::DevExpress.Xpf.Docking.LayoutGroup.SelectedItemChangedEvent, value); }
        }
        /// <summary>
        /// Every accessor in this class reads and writes a LayoutGroup dependency property and
        /// names LayoutGroup as the owner type. This return value must stay LayoutGroup, or the
        /// style would target a type that does not declare those properties.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(global::DevExpress.Xpf.Docking.LayoutGroup);
        }
    }
}
