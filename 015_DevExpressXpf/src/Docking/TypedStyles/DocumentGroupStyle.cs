namespace DevExpress.Xpf.Docking.TypedStyles {
    using DevExpress.Xpf.Layout.Core;
    /// <summary>
    /// DocumentGroupStyle derives from TabbedGroupStyle, so it inherits ShowTabForSinglePage. That
    /// property still uses the TabbedGroup owner type in its accessors.
    /// </summary>
    public class DocumentGroupStyle : TabbedGroupStyle {
        /// <summary>
        /// This override replaces the TabbedGroup target, so this style applies to DocumentGroup
        /// elements.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.DocumentGroup); }
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ClosePageButtonShowMode")]
        public ClosePageButtonShowMode ClosePageButtonShowMode {
            // Every accessor in this class names DocumentGroup as the owner type. A new property
            // copied from the base class must switch both the dependency property and the type.
            get { return GetValue<ClosePageButtonShowMode>(DocumentGroup.ClosePageButtonShowModeProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ClosePageButtonShowModeProperty, value); }
        }
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ClosePageButtonShowMode")]
        public System.Windows.Markup.MarkupExtension ClosePageButtonShowMode_Source {
            // It shares ClosePageButtonShowModeProperty with the typed property above. Setting
            // both gives the one property two competing values.
            get { return GetSource_(DocumentGroup.ClosePageButtonShowModeProperty); }
            set { SetSource(DocumentGroup.ClosePageButtonShowModeProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets the MDI visualization style for the current document container.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "MDIStyle")]
        [System.ComponentModel.Category("Content")]
        public MDIStyle MDIStyle {
            // MDIStyle and its _Source twin both carry the Content category. The close button
            // properties are under Layout instead.
            get { return GetValue<MDIStyle>(DocumentGroup.MDIStyleProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.MDIStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "MDIStyle")]
        [System.ComponentModel.Category("Content")]
        public System.Windows.Markup.MarkupExtension MDIStyle_Source {
            get { return GetSource_(DocumentGroup.MDIStyleProperty); }
            set { SetSource(DocumentGroup.MDIStyleProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets whether the document host remains visible when no documents are present.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowWhenEmpty")]
        public bool ShowWhenEmpty {
            // Bool properties return the type's default value, false, when nothing is set. This
            // assumes GetValue falls back to default(T).
            get { return GetValue<System.Boolean>(DocumentGroup.ShowWhenEmptyProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ShowWhenEmptyProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowWhenEmpty")]
        public System.Windows.Markup.MarkupExtension ShowWhenEmpty_Source {
            get { return GetSource_(DocumentGroup.ShowWhenEmptyProperty); }
            set { SetSource(DocumentGroup.ShowWhenEmptyProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "PinLocation")]
        public DevExpress.Xpf.Layout.Core.TabHeaderPinLocation PinLocation {
            // The type is fully qualified here even though the file imports
            // DevExpress.Xpf.Layout.Core.
            get { return GetValue<DevExpress.Xpf.Layout.Core.TabHeaderPinLocation>(DocumentGroup.PinLocationProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.PinLocationProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "PinLocation")]
        public System.Windows.Markup.MarkupExtension PinLocation_Source {
            get { return GetSource_(DocumentGroup.PinLocationProperty); }
            set { SetSource(DocumentGroup.PinLocationProperty, value); }
        }
        ///<summary>
        ///<para>Specifies whether the current group’s tab panel is pinned.
        ///</para>
        ///</summary>
        ///<value>true if the group’s tab panel is pinned; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "Pinned")]
        public bool Pinned {
            // Pinned and ShowPinButton are separate properties. Hiding the button does not change
            // the pinned state stored here.
            get { return GetValue<System.Boolean>(DocumentGroup.PinnedProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.PinnedProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "Pinned")]
        public System.Windows.Markup.MarkupExtension Pinned_Source {
            get { return GetSource_(DocumentGroup.PinnedProperty); }
            set { SetSource(DocumentGroup.PinnedProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets whether or not to display the Pin UI Button in the tab panel.
        ///</para>
        ///</summary>
        ///<value>true to show the Pin UI Button in the tab panel; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowPinButton")]
        public bool ShowPinButton {
            get { return GetValue<System.Boolean>(DocumentGroup.ShowPinButtonProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ShowPinButtonProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowPinButton")]
        public System.Windows.Markup.MarkupExtension ShowPinButton_Source {
            get { return GetSource_(DocumentGroup.ShowPinButtonProperty); }
            set { SetSource(DocumentGroup.ShowPinButtonProperty, value); }
        }
    }
    /// <summary>
    /// Mirrors DocumentGroupStyle without any _Source members. It inherits FloatState and
    /// IsMaximized from TabbedGroupTriggerExtension, so DocumentGroup triggers can test them too.
    /// </summary>
    public class DocumentGroupTriggerExtension : TabbedGroupTriggerExtension {
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ClosePageButtonShowMode")]
        public ClosePageButtonShowMode ClosePageButtonShowMode {
            // The owner type must match the style class version, or triggers and setters would
            // resolve the property against different types.
            get { return GetValue<ClosePageButtonShowMode>(DocumentGroup.ClosePageButtonShowModeProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ClosePageButtonShowModeProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets the MDI visualization style for the current document container.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "MDIStyle")]
        public MDIStyle MDIStyle {
            get { return GetValue<MDIStyle>(DocumentGroup.MDIStyleProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.MDIStyleProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets whether the document host remains visible when no documents are present.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowWhenEmpty")]
        public bool ShowWhenEmpty {
            get { return GetValue<System.Boolean>(DocumentGroup.ShowWhenEmptyProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ShowWhenEmptyProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "PinLocation")]
        public DevExpress.Xpf.Layout.Core.TabHeaderPinLocation PinLocation {
            // This is the same TabHeaderPinLocation property as in the style class. Keep the two
            // declarations identical when either one changes.
            get { return GetValue<DevExpress.Xpf.Layout.Core.TabHeaderPinLocation>(DocumentGroup.PinLocationProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.PinLocationProperty, value); }
        }
        ///<summary>
        ///<para>Specifies whether the current group’s tab panel is pinned.
        ///</para>
        ///</summary>
        ///<value>true if the group’s tab panel is pinned; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "Pinned")]
        public bool Pinned {
            get { return GetValue<System.Boolean>(DocumentGroup.PinnedProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.PinnedProperty, value); }
        }
        ///<summary>
        ///<para>Gets or sets whether or not to display the Pin UI Button in the tab panel.
        ///</para>
        ///</summary>
        ///<value>true to show the Pin UI Button in the tab panel; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.DocumentGroup), "ShowPinButton")]
        public bool ShowPinButton {
            get { return GetValue<System.Boolean>(DocumentGroup.ShowPinButtonProperty, typeof(DevExpress.Xpf.Docking.DocumentGroup)); }
            set { SetValue(DocumentGroup.ShowPinButtonProperty, value); }
        }
    }
}
