namespace DevExpress.Xpf.Docking.TypedStyles {
    using DevExpress.Xpf.Layout.Core;
    /// <summary>
    /// Style for floating groups. It derives from LayoutGroupStyle directly, not from
    /// TabbedGroupStyle, so no tab-related properties are inherited.
    /// </summary>
    public class FloatGroupStyle : LayoutGroupStyle {
        /// <summary>
        /// The target type must be FloatGroup, because every accessor below reads FloatGroup
        /// dependency properties.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.FloatGroup); }
        ///<summary>
        ///<para>Gets or sets the location of the floating group.
        ///</para>
        ///</summary>
        ///<value>A Point value indicating the location of the floating group.</value>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatLocation")]
        public System.Windows.Point FloatLocation {
            // A Point value cannot be null. An unset location reads as the default Point (0,0),
            // assuming GetValue falls back to default(T).
            get { return GetValue<System.Windows.Point>(FloatGroup.FloatLocationProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.FloatLocationProperty, value); }
        }
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatLocation")]
        public System.Windows.Markup.MarkupExtension FloatLocation_Source {
            get { return GetSource_(FloatGroup.FloatLocationProperty); }
            // A binding set here feeds FloatLocationProperty directly. Setting FloatLocation
            // afterwards writes to the same property.
            set { SetSource(FloatGroup.FloatLocationProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatState")]
        public DevExpress.Xpf.Docking.FloatState FloatState {
            // This is FloatGroup.FloatStateProperty, which is separate from the
            // TabbedGroup.FloatStateProperty used by the tabbed trigger.
            get { return GetValue<DevExpress.Xpf.Docking.FloatState>(FloatGroup.FloatStateProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.FloatStateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatState")]
        public System.Windows.Markup.MarkupExtension FloatState_Source {
            get { return GetSource_(FloatGroup.FloatStateProperty); }
            set { SetSource(FloatGroup.FloatStateProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets a value that specifies whether a floating group window is visible.
        ///</para>
        ///</summary>
        ///<value>true if a floating group window is visible; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "IsOpen")]
        public bool IsOpen {
            // IsOpen is a settable style value here. The typed setter and the _Source setter
            // compete for the one IsOpenProperty.
            get { return GetValue<System.Boolean>(FloatGroup.IsOpenProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.IsOpenProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "IsOpen")]
        public System.Windows.Markup.MarkupExtension IsOpen_Source {
            get { return GetSource_(FloatGroup.IsOpenProperty); }
            set { SetSource(FloatGroup.IsOpenProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets if the window automatically sizes to fit the content.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "SizeToContent")]
        public System.Windows.SizeToContent SizeToContent {
            // This uses WPF's own SizeToContent enum, so its values are the standard Manual,
            // Width, Height and WidthAndHeight.
            get { return GetValue<System.Windows.SizeToContent>(FloatGroup.SizeToContentProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.SizeToContentProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "SizeToContent")]
        public System.Windows.Markup.MarkupExtension SizeToContent_Source {
            get { return GetSource_(FloatGroup.SizeToContentProperty); }
            set { SetSource(FloatGroup.SizeToContentProperty, value); }
        }
    }
    /// <summary>
    /// The trigger side of FloatGroupStyle, without _Source twins. It adds BorderStyle and
    /// IsMaximized, which FloatGroupStyle does not expose.
    /// </summary>
    public class FloatGroupTriggerExtension : LayoutGroupTriggerExtension {
        ///<summary>
        ///<para>Gets or sets the location of the floating group.
        ///</para>
        ///</summary>
        ///<value>A Point value indicating the location of the floating group.</value>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatLocation")]
        public System.Windows.Point FloatLocation {
            // A trigger condition on a Point compares the whole value. Both X and Y must match for
            // the trigger to fire.
            get { return GetValue<System.Windows.Point>(FloatGroup.FloatLocationProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.FloatLocationProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "FloatState")]
        public DevExpress.Xpf.Docking.FloatState FloatState {
            get { return GetValue<DevExpress.Xpf.Docking.FloatState>(FloatGroup.FloatStateProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.FloatStateProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets a value that specifies whether a floating group window is visible.
        ///</para>
        ///</summary>
        ///<value>true if a floating group window is visible; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "IsOpen")]
        public bool IsOpen {
            get { return GetValue<System.Boolean>(FloatGroup.IsOpenProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.IsOpenProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets if the window automatically sizes to fit the content.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "SizeToContent")]
        public System.Windows.SizeToContent SizeToContent {
            get { return GetValue<System.Windows.SizeToContent>(FloatGroup.SizeToContentProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.SizeToContentProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets a style of a floating group border.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "BorderStyle")]
        [System.ComponentModel.Category("Content")]
        public FloatGroupBorderStyle BorderStyle {
            // BorderStyle is available only as a trigger condition in this file. FloatGroupStyle
            // has no setter for it.
            get { return GetValue<FloatGroupBorderStyle>(FloatGroup.BorderStyleProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.BorderStyleProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets whether or not to maximize the floating group.
        ///</para>
        ///</summary>
        ///<value>true to maximize the floating group; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.FloatGroup), "IsMaximized")]
        public bool IsMaximized {
            // This reads FloatGroup.IsMaximizedProperty, which is separate from the
            // TabbedGroup.IsMaximizedProperty in the tabbed trigger.
            get { return GetValue<System.Boolean>(FloatGroup.IsMaximizedProperty, typeof(DevExpress.Xpf.Docking.FloatGroup)); }
            set { SetValue(FloatGroup.IsMaximizedProperty, value); }
        }
    }
}
