/*
 * Exposes the dependency properties of BaseLayoutItem as strongly typed CLR properties on a style
 * object, so a style for that item type can be written with ordinary property syntax and checked
 * by the compiler. Every setting comes as a pair. The plain member reads through GetValue<T> and
 * writes a literal through SetValue. Its _Source twin reads through GetSource_ and writes a
 * MarkupExtension through SetSource. Both members of a pair are keyed by the same BaseLayoutItem
 * dependency property field. The class declares no fields; all storage goes through the inherited
 * psvFrameworkElementStyle members, and GetTargetType reports the same owner type that each getter
 * passes to GetValue<T>.
 */
namespace DevExpress.Xpf.Docking.TypedStyles {
    /// <summary>
    /// Derives from psvFrameworkElementStyle, whose GetValue&lt;T&gt;, SetValue, GetSource_ and
    /// SetSource do the storing. This class supplies only the property keys, their CLR types and
    /// designer metadata. A new setting needs both a typed member and a _Source twin, each naming
    /// the same BaseLayoutItem.XxxProperty field and the same description name; otherwise the two
    /// views of one setting point at different keys.
    /// </summary>
    public class BaseLayoutItemStyle : psvFrameworkElementStyle {
        /// <summary>
        /// Overrides the base hook that names the element type the style addresses. It returns
        /// BaseLayoutItem, the same type passed as the second argument of each GetValue&lt;T&gt;
        /// call below. A change here must be matched in those arguments, or the reported target and
        /// the owner used for lookups would name different types.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(BaseLayoutItem);
        }
        /// <summary>
        /// Boolean setting stored under AllowActivateProperty. The setter's cast to object boxes
        /// the bool before SetValue sees it, so what is stored is a boxed bool rather than a typed
        /// field. The getter's GetValue&lt;bool&gt; turns it back into a bool for callers. The
        /// Category attribute only groups the member under Behavior in designers that read
        /// System.ComponentModel categories.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowActivate")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowActivate {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowActivateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowActivateProperty, (object)value); }
        }
        /// <summary>
        /// Offers the same AllowActivateProperty key as the member above, but accepts any
        /// MarkupExtension, such as a Binding or a resource reference, in place of a literal. The
        /// getter calls nothing on the extension itself; it returns whatever GetSource_ yields for
        /// that key.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowActivate")]
        public System.Windows.Markup.MarkupExtension AllowActivate_Source {
            get { return GetSource_(BaseLayoutItem.AllowActivateProperty); }
            set { SetSource(BaseLayoutItem.AllowActivateProperty, value); }
        }
        /// <summary>
        /// Same boxed-bool pattern, keyed by AllowCloseProperty. Its two attributes appear in the
        /// opposite order from some neighbours, but attribute order carries no meaning in C#, so
        /// the metadata is identical.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowClose")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowClose {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowCloseProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowCloseProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of AllowClose, using the same description name and key, so both
        /// members describe one BaseLayoutItem setting.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowClose")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowClose_Source {
            get { return GetSource_(BaseLayoutItem.AllowCloseProperty); }
            set { SetSource(BaseLayoutItem.AllowCloseProperty, value); }
        }
        /// <summary>
        /// The only link between this CLR name and the stored value is the AllowContextMenuProperty
        /// field passed in both accessors. The compiler does not check that name and key agree, so
        /// copying this block for a new setting without changing the field would silently write the
        /// old setting.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowContextMenu")]
        public bool AllowContextMenu {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowContextMenuProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowContextMenuProperty, (object)value); }
        }
        /// <summary>
        /// Routes a MarkupExtension for AllowContextMenuProperty through SetSource; the getter
        /// hands back the stored extension typed as MarkupExtension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowContextMenu")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowContextMenu_Source {
            get { return GetSource_(BaseLayoutItem.AllowContextMenuProperty); }
            set { SetSource(BaseLayoutItem.AllowContextMenuProperty, value); }
        }
        /// <summary>
        /// Boolean setting keyed by AllowDockProperty. Reading and writing go through the inherited
        /// generic helpers, so the type argument bool in the getter matches the declared property
        /// type.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDock")]
        public bool AllowDock {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowDockProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDockProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin of AllowDock; both accessors pass AllowDockProperty unchanged to
        /// the base.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDock")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowDock_Source {
            get { return GetSource_(BaseLayoutItem.AllowDockProperty); }
            set { SetSource(BaseLayoutItem.AllowDockProperty, value); }
        }
        /// <summary>
        /// Unlike the Allow* members around it, this one carries no Category attribute. A property
        /// grid therefore lists it in its default Misc group instead of under Behavior. Storage
        /// still follows the boxed-bool pattern under AllowDockToCurrentItemProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDockToCurrentItem")]
        public bool AllowDockToCurrentItem {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowDockToCurrentItemProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDockToCurrentItemProperty, (object)value); }
        }
        /// <summary>
        /// Also uncategorised, matching AllowDockToCurrentItem, so the pair stays together in a
        /// designer's default group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDockToCurrentItem")]
        public System.Windows.Markup.MarkupExtension AllowDockToCurrentItem_Source {
            get { return GetSource_(BaseLayoutItem.AllowDockToCurrentItemProperty); }
            set { SetSource(BaseLayoutItem.AllowDockToCurrentItemProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowDragProperty. Assigning true boxes it through the object cast and
        /// passes it to SetValue. A later read unboxes it through GetValue&lt;bool&gt;.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDrag")]
        public bool AllowDrag {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowDragProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowDragProperty, (object)value); }
        }
        /// <summary>
        /// Supplies AllowDragProperty from a MarkupExtension instead of a literal, through
        /// SetSource.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowDrag")]
        public System.Windows.Markup.MarkupExtension AllowDrag_Source {
            get { return GetSource_(BaseLayoutItem.AllowDragProperty); }
            set { SetSource(BaseLayoutItem.AllowDragProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowFloatProperty. It is grouped under Behavior like the other
        /// permission flags.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowFloat")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowFloat {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowFloatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowFloatProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for AllowFloatProperty. The getter returns the extension object,
        /// not the bool it might produce.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowFloat")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowFloat_Source {
            get { return GetSource_(BaseLayoutItem.AllowFloatProperty); }
            set { SetSource(BaseLayoutItem.AllowFloatProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowHideProperty, with the same get and set path as the other flags.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowHide")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowHide {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowHideProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowHideProperty, (object)value); }
        }
        /// <summary>
        /// Twin of AllowHide that hands a MarkupExtension to SetSource for AllowHideProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowHide")]
        public System.Windows.Markup.MarkupExtension AllowHide_Source {
            get { return GetSource_(BaseLayoutItem.AllowHideProperty); }
            set { SetSource(BaseLayoutItem.AllowHideProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowMaximizeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMaximize")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowMaximize {
            // The second argument names BaseLayoutItem as owner for the lookup, the same type
            // GetTargetType reports.
            get { return this.GetValue<bool>(BaseLayoutItem.AllowMaximizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMaximizeProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued counterpart of AllowMaximize, sharing its key and description name.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMaximize")]
        public System.Windows.Markup.MarkupExtension AllowMaximize_Source {
            get { return GetSource_(BaseLayoutItem.AllowMaximizeProperty); }
            set { SetSource(BaseLayoutItem.AllowMaximizeProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowMinimizeProperty, grouped under Behavior.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMinimize")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowMinimize {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowMinimizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMinimizeProperty, (object)value); }
        }
        /// <summary>
        /// Supplies AllowMinimizeProperty through SetSource from any MarkupExtension.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMinimize")]
        public System.Windows.Markup.MarkupExtension AllowMinimize_Source {
            get { return GetSource_(BaseLayoutItem.AllowMinimizeProperty); }
            set { SetSource(BaseLayoutItem.AllowMinimizeProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowMoveProperty. Like every plain member here, it has both a getter
        /// and a setter, so it can be read back as well as written in a style.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMove")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowMove {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowMoveProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowMoveProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of AllowMove for AllowMoveProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowMove")]
        public System.Windows.Markup.MarkupExtension AllowMove_Source {
            get { return GetSource_(BaseLayoutItem.AllowMoveProperty); }
            set { SetSource(BaseLayoutItem.AllowMoveProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowRenameProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRename")]
        public bool AllowRename {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowRenameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowRenameProperty, (object)value); }
        }
        /// <summary>
        /// Supplies AllowRenameProperty from a MarkupExtension via SetSource.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRename")]
        public System.Windows.Markup.MarkupExtension AllowRename_Source {
            get { return GetSource_(BaseLayoutItem.AllowRenameProperty); }
            set { SetSource(BaseLayoutItem.AllowRenameProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowRestoreProperty, sitting alongside AllowMaximize and AllowMinimize
        /// in the Behavior group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRestore")]
        [System.ComponentModel.Category("Behavior")]
        public bool AllowRestore {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowRestoreProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowRestoreProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin of AllowRestore for the same key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowRestore")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowRestore_Source {
            get { return GetSource_(BaseLayoutItem.AllowRestoreProperty); }
            set { SetSource(BaseLayoutItem.AllowRestoreProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowSelectionProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSelection")]
        public bool AllowSelection {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowSelectionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowSelectionProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for AllowSelectionProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSelection")]
        public System.Windows.Markup.MarkupExtension AllowSelection_Source {
            get { return GetSource_(BaseLayoutItem.AllowSelectionProperty); }
            set { SetSource(BaseLayoutItem.AllowSelectionProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by AllowSizingProperty; it is the last of the Allow* flags in this class.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSizing")]
        public bool AllowSizing {
            get { return this.GetValue<bool>(BaseLayoutItem.AllowSizingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AllowSizingProperty, (object)value); }
        }
        /// <summary>
        /// Twin of AllowSizing that passes a MarkupExtension to SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "AllowSizing")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AllowSizing_Source {
            get { return GetSource_(BaseLayoutItem.AllowSizingProperty); }
            set { SetSource(BaseLayoutItem.AllowSizingProperty, value); }
        }
        /// <summary>
        /// The type and the property share the name Appearance. In the declaration and in the
        /// GetValue&lt;Appearance&gt; type argument, the name resolves to the type, while
        /// BaseLayoutItem.AppearanceProperty names the key. The setter omits the object cast; the
        /// conversion to object is implicit either way, so this makes no difference. The member is
        /// filed under the Caption category despite its name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Appearance")]
        [System.ComponentModel.Category("Caption")]
        public Appearance Appearance {
            get { return this.GetValue<Appearance>(BaseLayoutItem.AppearanceProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.AppearanceProperty, value); }
        }
        /// <summary>
        /// MarkupExtension twin of Appearance, also under Caption, keyed by AppearanceProperty.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Appearance")]
        public System.Windows.Markup.MarkupExtension Appearance_Source {
            get { return GetSource_(BaseLayoutItem.AppearanceProperty); }
            set { SetSource(BaseLayoutItem.AppearanceProperty, value); }
        }
        /// <summary>
        /// String setting with no Category attribute. A null string is passed straight to SetValue,
        /// because reference values need no cast and nothing here checks for null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "BindableName")]
        public string BindableName {
            get { return this.GetValue<string>(BaseLayoutItem.BindableNameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.BindableNameProperty, value); }
        }
        /// <summary>
        /// Extension-valued twin of BindableName, likewise uncategorised.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "BindableName")]
        public System.Windows.Markup.MarkupExtension BindableName_Source {
            get { return GetSource_(BaseLayoutItem.BindableNameProperty); }
            set { SetSource(BaseLayoutItem.BindableNameProperty, value); }
        }
        /// <summary>
        /// Typed as object, so any content value can be stored under CaptionProperty. The getter's
        /// GetValue&lt;object&gt; returns it untyped, leaving the caller to decide what it holds.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Caption")]
        public object Caption {
            get { return this.GetValue<object>(BaseLayoutItem.CaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionProperty, value); }
        }
        /// <summary>
        /// Supplies CaptionProperty from a MarkupExtension, which lets the caption come from a
        /// Binding rather than a fixed object.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Caption")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension Caption_Source {
            get { return GetSource_(BaseLayoutItem.CaptionProperty); }
            set { SetSource(BaseLayoutItem.CaptionProperty, value); }
        }
        /// <summary>
        /// The type shares its name with the property, resolved the same way as for Appearance. The
        /// setter casts to object before SetValue, and the getter asks GetValue for
        /// CaptionAlignMode, so stored values are read back under the declared type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionAlignMode")]
        [System.ComponentModel.Category("Caption")]
        public CaptionAlignMode CaptionAlignMode {
            get { return this.GetValue<CaptionAlignMode>(BaseLayoutItem.CaptionAlignModeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionAlignModeProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin for CaptionAlignModeProperty, under Caption.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionAlignMode")]
        public System.Windows.Markup.MarkupExtension CaptionAlignMode_Source {
            get { return GetSource_(BaseLayoutItem.CaptionAlignModeProperty); }
            set { SetSource(BaseLayoutItem.CaptionAlignModeProperty, value); }
        }
        /// <summary>
        /// String setting keyed by CaptionFormatProperty. This class stores the text as given and
        /// neither parses nor validates it.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionFormat")]
        public string CaptionFormat {
            get { return this.GetValue<string>(BaseLayoutItem.CaptionFormatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionFormatProperty, value); }
        }
        /// <summary>
        /// Supplies CaptionFormatProperty from a MarkupExtension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionFormat")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension CaptionFormat_Source {
            get { return GetSource_(BaseLayoutItem.CaptionFormatProperty); }
            set { SetSource(BaseLayoutItem.CaptionFormatProperty, value); }
        }
        /// <summary>
        /// Uses the WPF HorizontalAlignment enum (Left, Center, Right, Stretch). Assigning Center
        /// boxes the enum value through the object cast, and GetValue&lt;HorizontalAlignment&gt;
        /// unboxes it on read.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionHorizontalAlignment")]
        public System.Windows.HorizontalAlignment CaptionHorizontalAlignment {
            get { return this.GetValue<System.Windows.HorizontalAlignment>(BaseLayoutItem.CaptionHorizontalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionHorizontalAlignmentProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin for CaptionHorizontalAlignmentProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionHorizontalAlignment")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension CaptionHorizontalAlignment_Source {
            get { return GetSource_(BaseLayoutItem.CaptionHorizontalAlignmentProperty); }
            set { SetSource(BaseLayoutItem.CaptionHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// Reference-typed ImageSource stored under CaptionImageProperty. Like the other
        /// reference-typed members, it has no cast in the setter, and a null image passes through
        /// unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImage")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Media.ImageSource CaptionImage {
            get { return this.GetValue<System.Windows.Media.ImageSource>(BaseLayoutItem.CaptionImageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionImageProperty, value); }
        }
        /// <summary>
        /// Lets CaptionImageProperty come from a MarkupExtension, such as a resource reference to a
        /// shared image.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImage")]
        public System.Windows.Markup.MarkupExtension CaptionImage_Source {
            get { return GetSource_(BaseLayoutItem.CaptionImageProperty); }
            set { SetSource(BaseLayoutItem.CaptionImageProperty, value); }
        }
        /// <summary>
        /// The ImageLocation value is boxed by the setter's cast and read back with
        /// GetValue&lt;ImageLocation&gt;.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImageLocation")]
        [System.ComponentModel.Category("Caption")]
        public ImageLocation CaptionImageLocation {
            get { return this.GetValue<ImageLocation>(BaseLayoutItem.CaptionImageLocationProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionImageLocationProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for CaptionImageLocationProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionImageLocation")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension CaptionImageLocation_Source {
            get { return GetSource_(BaseLayoutItem.CaptionImageLocationProperty); }
            set { SetSource(BaseLayoutItem.CaptionImageLocationProperty, value); }
        }
        /// <summary>
        /// Another member whose type and name coincide. The key is CaptionLocationProperty, and the
        /// value is boxed on write.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionLocation")]
        public CaptionLocation CaptionLocation {
            get { return this.GetValue<CaptionLocation>(BaseLayoutItem.CaptionLocationProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionLocationProperty, (object)value); }
        }
        /// <summary>
        /// Twin of CaptionLocation for extension-supplied values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionLocation")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension CaptionLocation_Source {
            get { return GetSource_(BaseLayoutItem.CaptionLocationProperty); }
            set { SetSource(BaseLayoutItem.CaptionLocationProperty, value); }
        }
        /// <summary>
        /// DataTemplate stored under CaptionTemplateProperty. This member carries no Category
        /// attribute, unlike the other caption members.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplate")]
        public System.Windows.DataTemplate CaptionTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(BaseLayoutItem.CaptionTemplateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionTemplateProperty, value); }
        }
        /// <summary>
        /// Extension-valued twin of CaptionTemplate, also uncategorised.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplate")]
        public System.Windows.Markup.MarkupExtension CaptionTemplate_Source {
            get { return GetSource_(BaseLayoutItem.CaptionTemplateProperty); }
            set { SetSource(BaseLayoutItem.CaptionTemplateProperty, value); }
        }
        /// <summary>
        /// DataTemplateSelector stored under CaptionTemplateSelectorProperty. It is kept separate
        /// from CaptionTemplate, and this class writes each to its own key without reconciling the
        /// two.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector CaptionTemplateSelector {
            get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(BaseLayoutItem.CaptionTemplateSelectorProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// Supplies CaptionTemplateSelectorProperty from a MarkupExtension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionTemplateSelector")]
        public System.Windows.Markup.MarkupExtension CaptionTemplateSelector_Source {
            get { return GetSource_(BaseLayoutItem.CaptionTemplateSelectorProperty); }
            set { SetSource(BaseLayoutItem.CaptionTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// WPF VerticalAlignment (Top, Center, Bottom, Stretch), boxed on write and unboxed by
        /// GetValue&lt;VerticalAlignment&gt; on read.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionVerticalAlignment")]
        public System.Windows.VerticalAlignment CaptionVerticalAlignment {
            get { return this.GetValue<System.Windows.VerticalAlignment>(BaseLayoutItem.CaptionVerticalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionVerticalAlignmentProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin for CaptionVerticalAlignmentProperty.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionVerticalAlignment")]
        public System.Windows.Markup.MarkupExtension CaptionVerticalAlignment_Source {
            get { return GetSource_(BaseLayoutItem.CaptionVerticalAlignmentProperty); }
            set { SetSource(BaseLayoutItem.CaptionVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// Double setting keyed by CaptionWidthProperty. This class adds no range check: NaN,
        /// infinity or a negative number is boxed and handed to SetValue just like 120.0.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionWidth")]
        [System.ComponentModel.Category("Caption")]
        public double CaptionWidth {
            get { return this.GetValue<double>(BaseLayoutItem.CaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CaptionWidthProperty, (object)value); }
        }
        /// <summary>
        /// Lets CaptionWidthProperty be supplied by a MarkupExtension instead of a number.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CaptionWidth")]
        public System.Windows.Markup.MarkupExtension CaptionWidth_Source {
            get { return GetSource_(BaseLayoutItem.CaptionWidthProperty); }
            set { SetSource(BaseLayoutItem.CaptionWidthProperty, value); }
        }
        /// <summary>
        /// ICommand stored under CloseCommandProperty. The command object is stored by reference
        /// through SetValue; nothing here invokes it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommand")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Input.ICommand CloseCommand {
            get { return this.GetValue<System.Windows.Input.ICommand>(BaseLayoutItem.CloseCommandProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CloseCommandProperty, value); }
        }
        /// <summary>
        /// MarkupExtension twin, typically for binding CloseCommandProperty to a command elsewhere.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommand")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension CloseCommand_Source {
            get { return GetSource_(BaseLayoutItem.CloseCommandProperty); }
            set { SetSource(BaseLayoutItem.CloseCommandProperty, value); }
        }
        /// <summary>
        /// Object-typed companion value stored under CloseCommandParameterProperty. It is
        /// independent of CloseCommand at this level, since each is written to its own key.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommandParameter")]
        public object CloseCommandParameter {
            get { return this.GetValue<object>(BaseLayoutItem.CloseCommandParameterProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CloseCommandParameterProperty, value); }
        }
        /// <summary>
        /// Supplies CloseCommandParameterProperty from a MarkupExtension.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CloseCommandParameter")]
        public System.Windows.Markup.MarkupExtension CloseCommandParameter_Source {
            get { return GetSource_(BaseLayoutItem.CloseCommandParameterProperty); }
            set { SetSource(BaseLayoutItem.CloseCommandParameterProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by ClosedProperty, without a Category attribute. As with all members here,
        /// writing it in a style only records the value through SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Closed")]
        public bool Closed {
            get { return this.GetValue<bool>(BaseLayoutItem.ClosedProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ClosedProperty, (object)value); }
        }
        /// <summary>
        /// Uncategorised twin of Closed for extension-supplied values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Closed")]
        public System.Windows.Markup.MarkupExtension Closed_Source {
            get { return GetSource_(BaseLayoutItem.ClosedProperty); }
            set { SetSource(BaseLayoutItem.ClosedProperty, value); }
        }
        /// <summary>
        /// Type and property share the name ClosingBehavior. The value is boxed by the object cast
        /// and filed under Behavior.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ClosingBehavior")]
        public ClosingBehavior ClosingBehavior {
            get { return this.GetValue<ClosingBehavior>(BaseLayoutItem.ClosingBehaviorProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ClosingBehaviorProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for ClosingBehaviorProperty.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ClosingBehavior")]
        public System.Windows.Markup.MarkupExtension ClosingBehavior_Source {
            get { return GetSource_(BaseLayoutItem.ClosingBehaviorProperty); }
            set { SetSource(BaseLayoutItem.ClosingBehaviorProperty, value); }
        }
        /// <summary>
        /// Object-typed content stored under ControlBoxContentProperty, grouped under Content.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContent")]
        public object ControlBoxContent {
            get { return this.GetValue<object>(BaseLayoutItem.ControlBoxContentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ControlBoxContentProperty, value); }
        }
        /// <summary>
        /// Twin of ControlBoxContent that routes a MarkupExtension through SetSource.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContent")]
        public System.Windows.Markup.MarkupExtension ControlBoxContent_Source {
            get { return GetSource_(BaseLayoutItem.ControlBoxContentProperty); }
            set { SetSource(BaseLayoutItem.ControlBoxContentProperty, value); }
        }
        /// <summary>
        /// DataTemplate for ControlBoxContentProperty's companion key,
        /// ControlBoxContentTemplateProperty. The two are stored separately.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContentTemplate")]
        public System.Windows.DataTemplate ControlBoxContentTemplate {
            get { return this.GetValue<System.Windows.DataTemplate>(BaseLayoutItem.ControlBoxContentTemplateProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ControlBoxContentTemplateProperty, value); }
        }
        /// <summary>
        /// Supplies ControlBoxContentTemplateProperty from a MarkupExtension.
        /// </summary>
        [System.ComponentModel.Category("Content")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ControlBoxContentTemplate")]
        public System.Windows.Markup.MarkupExtension ControlBoxContentTemplate_Source {
            get { return GetSource_(BaseLayoutItem.ControlBoxContentTemplateProperty); }
            set { SetSource(BaseLayoutItem.ControlBoxContentTemplateProperty, value); }
        }
        /// <summary>
        /// String keyed by CustomizationCaptionProperty and filed under Caption. It is distinct
        /// from the object-typed Caption, so it accepts only text.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CustomizationCaption")]
        public string CustomizationCaption {
            get { return this.GetValue<string>(BaseLayoutItem.CustomizationCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.CustomizationCaptionProperty, value); }
        }
        /// <summary>
        /// MarkupExtension twin of CustomizationCaption.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "CustomizationCaption")]
        public System.Windows.Markup.MarkupExtension CustomizationCaption_Source {
            get { return GetSource_(BaseLayoutItem.CustomizationCaptionProperty); }
            set { SetSource(BaseLayoutItem.CustomizationCaptionProperty, value); }
        }
        /// <summary>
        /// Uncategorised string keyed by DescriptionProperty. Null or empty text passes through
        /// unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Description")]
        public string Description {
            get { return this.GetValue<string>(BaseLayoutItem.DescriptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.DescriptionProperty, value); }
        }
        /// <summary>
        /// Extension-valued twin of Description.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Description")]
        public System.Windows.Markup.MarkupExtension Description_Source {
            get { return GetSource_(BaseLayoutItem.DescriptionProperty); }
            set { SetSource(BaseLayoutItem.DescriptionProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by FloatOnDoubleClickProperty and grouped with the Behavior flags. It is
        /// boxed on write like them.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatOnDoubleClick")]
        public bool FloatOnDoubleClick {
            get { return this.GetValue<bool>(BaseLayoutItem.FloatOnDoubleClickProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FloatOnDoubleClickProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for FloatOnDoubleClickProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatOnDoubleClick")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension FloatOnDoubleClick_Source {
            get { return GetSource_(BaseLayoutItem.FloatOnDoubleClickProperty); }
            set { SetSource(BaseLayoutItem.FloatOnDoubleClickProperty, value); }
        }
        /// <summary>
        /// WPF Size struct, boxed by the setter's cast. System.Windows.Size rejects negative width
        /// or height when constructed, so a value arriving here has non-negative dimensions, or is
        /// Size.Empty, whose dimensions are negative infinity. For example, new Size(300, 200) is
        /// stored as one boxed struct.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatSize")]
        public System.Windows.Size FloatSize {
            get { return this.GetValue<System.Windows.Size>(BaseLayoutItem.FloatSizeProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FloatSizeProperty, (object)value); }
        }
        /// <summary>
        /// Lets FloatSizeProperty come from a MarkupExtension, under Layout.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FloatSize")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension FloatSize_Source {
            get { return GetSource_(BaseLayoutItem.FloatSizeProperty); }
            set { SetSource(BaseLayoutItem.FloatSizeProperty, value); }
        }
        /// <summary>
        /// Uncategorised string keyed by FooterDescriptionProperty, stored as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FooterDescription")]
        public string FooterDescription {
            get { return this.GetValue<string>(BaseLayoutItem.FooterDescriptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.FooterDescriptionProperty, value); }
        }
        /// <summary>
        /// Extension-valued twin of FooterDescription.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "FooterDescription")]
        public System.Windows.Markup.MarkupExtension FooterDescription_Source {
            get { return GetSource_(BaseLayoutItem.FooterDescriptionProperty); }
            set { SetSource(BaseLayoutItem.FooterDescriptionProperty, value); }
        }
        /// <summary>
        /// Nullable bool, so three states can be stored. Casting a bool? that has no value to
        /// object yields a null reference, so null reaches SetValue. When GetValue&lt;bool?&gt;
        /// reads back a null, it gives a bool? with no value, while true or false round-trips as a
        /// boxed bool.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlAllowDrop")]
        public System.Nullable<bool> HeaderBarContainerControlAllowDrop {
            get { return this.GetValue<System.Nullable<bool>>(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin for HeaderBarContainerControlAllowDropProperty, uncategorised like
        /// its partner.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlAllowDrop")]
        public System.Windows.Markup.MarkupExtension HeaderBarContainerControlAllowDrop_Source {
            get { return GetSource_(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty); }
            set { SetSource(BaseLayoutItem.HeaderBarContainerControlAllowDropProperty, value); }
        }
        /// <summary>
        /// String keyed by HeaderBarContainerControlNameProperty. This class matches no name
        /// against anything; it only stores the text.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlName")]
        public string HeaderBarContainerControlName {
            get { return this.GetValue<string>(BaseLayoutItem.HeaderBarContainerControlNameProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.HeaderBarContainerControlNameProperty, value); }
        }
        /// <summary>
        /// Supplies HeaderBarContainerControlNameProperty from a MarkupExtension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "HeaderBarContainerControlName")]
        public System.Windows.Markup.MarkupExtension HeaderBarContainerControlName_Source {
            get { return GetSource_(BaseLayoutItem.HeaderBarContainerControlNameProperty); }
            set { SetSource(BaseLayoutItem.HeaderBarContainerControlNameProperty, value); }
        }
        /// <summary>
        /// Double keyed by ImageToTextDistanceProperty, under Caption. As with CaptionWidth, no
        /// range check is made here before SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ImageToTextDistance")]
        [System.ComponentModel.Category("Caption")]
        public double ImageToTextDistance {
            get { return this.GetValue<double>(BaseLayoutItem.ImageToTextDistanceProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ImageToTextDistanceProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for ImageToTextDistanceProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ImageToTextDistance")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension ImageToTextDistance_Source {
            get { return GetSource_(BaseLayoutItem.ImageToTextDistanceProperty); }
            set { SetSource(BaseLayoutItem.ImageToTextDistanceProperty, value); }
        }
        /// <summary>
        /// Uncategorised boolean keyed by IsActiveProperty, boxed on write.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "IsActive")]
        public bool IsActive {
            get { return this.GetValue<bool>(BaseLayoutItem.IsActiveProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsActiveProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin of IsActive.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "IsActive")]
        public System.Windows.Markup.MarkupExtension IsActive_Source {
            get { return GetSource_(BaseLayoutItem.IsActiveProperty); }
            set { SetSource(BaseLayoutItem.IsActiveProperty, value); }
        }
        /// <summary>
        /// Uncategorised boolean keyed by IsSelectedItemProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "IsSelectedItem")]
        public bool IsSelectedItem {
            get { return this.GetValue<bool>(BaseLayoutItem.IsSelectedItemProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.IsSelectedItemProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of IsSelectedItem.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "IsSelectedItem")]
        public System.Windows.Markup.MarkupExtension IsSelectedItem_Source {
            get { return GetSource_(BaseLayoutItem.IsSelectedItemProperty); }
            set { SetSource(BaseLayoutItem.IsSelectedItemProperty, value); }
        }
        /// <summary>
        /// WPF GridLength struct, boxed by the cast, which can hold pixel, Auto or star values. For
        /// example, new GridLength(2, GridUnitType.Star) stores a two-star height, while
        /// GridLength.Auto stores the auto-sized form.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemHeight")]
        public System.Windows.GridLength ItemHeight {
            get { return this.GetValue<System.Windows.GridLength>(BaseLayoutItem.ItemHeightProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ItemHeightProperty, (object)value); }
        }
        /// <summary>
        /// Lets ItemHeightProperty be supplied by a MarkupExtension, under Layout.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemHeight")]
        public System.Windows.Markup.MarkupExtension ItemHeight_Source {
            get { return GetSource_(BaseLayoutItem.ItemHeightProperty); }
            set { SetSource(BaseLayoutItem.ItemHeightProperty, value); }
        }
        /// <summary>
        /// GridLength keyed by ItemWidthProperty, stored the same way as ItemHeight but under its
        /// own key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemWidth")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.GridLength ItemWidth {
            get { return this.GetValue<System.Windows.GridLength>(BaseLayoutItem.ItemWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ItemWidthProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of ItemWidth.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ItemWidth")]
        public System.Windows.Markup.MarkupExtension ItemWidth_Source {
            get { return GetSource_(BaseLayoutItem.ItemWidthProperty); }
            set { SetSource(BaseLayoutItem.ItemWidthProperty, value); }
        }
        /// <summary>
        /// WPF Thickness struct keyed by BaseLayoutItem.MarginProperty, not by any FrameworkElement
        /// key. For example, new Thickness(4) means 4 on each side, and new Thickness(1, 2, 3, 4)
        /// means left 1, top 2, right 3, bottom 4.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Margin")]
        public System.Windows.Thickness Margin {
            get { return this.GetValue<System.Windows.Thickness>(BaseLayoutItem.MarginProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.MarginProperty, (object)value); }
        }
        /// <summary>
        /// Supplies BaseLayoutItem.MarginProperty from a MarkupExtension.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Margin")]
        public System.Windows.Markup.MarkupExtension Margin_Source {
            get { return GetSource_(BaseLayoutItem.MarginProperty); }
            set { SetSource(BaseLayoutItem.MarginProperty, value); }
        }
        /// <summary>
        /// Thickness keyed by PaddingProperty and boxed on write. It is separate from Margin and
        /// stored under its own key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Padding")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Thickness Padding {
            get { return this.GetValue<System.Windows.Thickness>(BaseLayoutItem.PaddingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.PaddingProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of Padding, under Layout.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "Padding")]
        public System.Windows.Markup.MarkupExtension Padding_Source {
            get { return GetSource_(BaseLayoutItem.PaddingProperty); }
            set { SetSource(BaseLayoutItem.PaddingProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by ShowCaptionProperty, grouped under Caption.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaption")]
        public bool ShowCaption {
            get { return this.GetValue<bool>(BaseLayoutItem.ShowCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCaptionProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin of ShowCaption.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaption")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension ShowCaption_Source {
            get { return GetSource_(BaseLayoutItem.ShowCaptionProperty); }
            set { SetSource(BaseLayoutItem.ShowCaptionProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by ShowCaptionImageProperty. It is independent of CaptionImage, since each
        /// writes its own key.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaptionImage")]
        public bool ShowCaptionImage {
            get { return this.GetValue<bool>(BaseLayoutItem.ShowCaptionImageProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCaptionImageProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for ShowCaptionImageProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCaptionImage")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension ShowCaptionImage_Source {
            get { return GetSource_(BaseLayoutItem.ShowCaptionImageProperty); }
            set { SetSource(BaseLayoutItem.ShowCaptionImageProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by ShowCloseButtonProperty. It is filed under Layout rather than Behavior,
        /// although AllowClose and CloseCommand sit under Behavior.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCloseButton")]
        [System.ComponentModel.Category("Layout")]
        public bool ShowCloseButton {
            get { return this.GetValue<bool>(BaseLayoutItem.ShowCloseButtonProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowCloseButtonProperty, (object)value); }
        }
        /// <summary>
        /// Twin of ShowCloseButton for extension-supplied values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowCloseButton")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension ShowCloseButton_Source {
            get { return GetSource_(BaseLayoutItem.ShowCloseButtonProperty); }
            set { SetSource(BaseLayoutItem.ShowCloseButtonProperty, value); }
        }
        /// <summary>
        /// Boolean keyed by ShowControlBoxProperty, under Layout. It is separate from the
        /// ControlBoxContent members, which are under Content.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowControlBox")]
        public bool ShowControlBox {
            get { return this.GetValue<bool>(BaseLayoutItem.ShowControlBoxProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ShowControlBoxProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of ShowControlBox.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ShowControlBox")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension ShowControlBox_Source {
            get { return GetSource_(BaseLayoutItem.ShowControlBoxProperty); }
            set { SetSource(BaseLayoutItem.ShowControlBoxProperty, value); }
        }
        /// <summary>
        /// Object-typed tab header value under TabCaptionProperty, in the TabHeader category. It is
        /// stored apart from Caption under its own key.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaption")]
        public object TabCaption {
            get { return this.GetValue<object>(BaseLayoutItem.TabCaptionProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionProperty, value); }
        }
        /// <summary>
        /// Supplies TabCaptionProperty from a MarkupExtension.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaption")]
        public System.Windows.Markup.MarkupExtension TabCaption_Source {
            get { return GetSource_(BaseLayoutItem.TabCaptionProperty); }
            set { SetSource(BaseLayoutItem.TabCaptionProperty, value); }
        }
        /// <summary>
        /// String keyed by TabCaptionFormatProperty, stored without parsing.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionFormat")]
        [System.ComponentModel.Category("TabHeader")]
        public string TabCaptionFormat {
            get { return this.GetValue<string>(BaseLayoutItem.TabCaptionFormatProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionFormatProperty, value); }
        }
        /// <summary>
        /// MarkupExtension twin of TabCaptionFormat.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionFormat")]
        [System.ComponentModel.Category("TabHeader")]
        public System.Windows.Markup.MarkupExtension TabCaptionFormat_Source {
            get { return GetSource_(BaseLayoutItem.TabCaptionFormatProperty); }
            set { SetSource(BaseLayoutItem.TabCaptionFormatProperty, value); }
        }
        /// <summary>
        /// HorizontalAlignment keyed by TabCaptionHorizontalAlignmentProperty. Unlike TabCaption
        /// and TabCaptionWidth, it has no Category attribute, so it appears outside the TabHeader
        /// group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionHorizontalAlignment")]
        public System.Windows.HorizontalAlignment TabCaptionHorizontalAlignment {
            get { return this.GetValue<System.Windows.HorizontalAlignment>(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty, (object)value); }
        }
        /// <summary>
        /// Uncategorised twin of TabCaptionHorizontalAlignment.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionHorizontalAlignment")]
        public System.Windows.Markup.MarkupExtension TabCaptionHorizontalAlignment_Source {
            get { return GetSource_(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty); }
            set { SetSource(BaseLayoutItem.TabCaptionHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// VerticalAlignment keyed by TabCaptionVerticalAlignmentProperty, also uncategorised and
        /// boxed on write.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionVerticalAlignment")]
        public System.Windows.VerticalAlignment TabCaptionVerticalAlignment {
            get { return this.GetValue<System.Windows.VerticalAlignment>(BaseLayoutItem.TabCaptionVerticalAlignmentProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionVerticalAlignmentProperty, (object)value); }
        }
        /// <summary>
        /// Extension-valued twin of TabCaptionVerticalAlignment.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionVerticalAlignment")]
        public System.Windows.Markup.MarkupExtension TabCaptionVerticalAlignment_Source {
            get { return GetSource_(BaseLayoutItem.TabCaptionVerticalAlignmentProperty); }
            set { SetSource(BaseLayoutItem.TabCaptionVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// Double keyed by TabCaptionWidthProperty, under TabHeader. No range check is made here.
        /// </summary>
        [System.ComponentModel.Category("TabHeader")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionWidth")]
        public double TabCaptionWidth {
            get { return this.GetValue<double>(BaseLayoutItem.TabCaptionWidthProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TabCaptionWidthProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension path for TabCaptionWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TabCaptionWidth")]
        [System.ComponentModel.Category("TabHeader")]
        public System.Windows.Markup.MarkupExtension TabCaptionWidth_Source {
            get { return GetSource_(BaseLayoutItem.TabCaptionWidthProperty); }
            set { SetSource(BaseLayoutItem.TabCaptionWidthProperty, value); }
        }
        /// <summary>
        /// WPF TextTrimming enum (None, CharacterEllipsis, WordEllipsis), boxed by the cast and
        /// read back with GetValue&lt;TextTrimming&gt;.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TextTrimming")]
        public System.Windows.TextTrimming TextTrimming {
            get { return this.GetValue<System.Windows.TextTrimming>(BaseLayoutItem.TextTrimmingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TextTrimmingProperty, (object)value); }
        }
        /// <summary>
        /// Supplies TextTrimmingProperty from a MarkupExtension.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TextTrimming")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension TextTrimming_Source {
            get { return GetSource_(BaseLayoutItem.TextTrimmingProperty); }
            set { SetSource(BaseLayoutItem.TextTrimmingProperty, value); }
        }
        /// <summary>
        /// WPF TextWrapping enum (WrapWithOverflow, NoWrap, Wrap), stored under
        /// TextWrappingProperty. It is independent of TextTrimming here.
        /// </summary>
        [System.ComponentModel.Category("Caption")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TextWrapping")]
        public System.Windows.TextWrapping TextWrapping {
            get { return this.GetValue<System.Windows.TextWrapping>(BaseLayoutItem.TextWrappingProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.TextWrappingProperty, (object)value); }
        }
        /// <summary>
        /// MarkupExtension twin of TextWrapping, under Caption.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "TextWrapping")]
        [System.ComponentModel.Category("Caption")]
        public System.Windows.Markup.MarkupExtension TextWrapping_Source {
            get { return GetSource_(BaseLayoutItem.TextWrappingProperty); }
            set { SetSource(BaseLayoutItem.TextWrappingProperty, value); }
        }
        /// <summary>
        /// Object-typed value keyed by BaseLayoutItem.ToolTipProperty, the only member in the
        /// Appearance category. Any object, such as a string or an element, is stored as given.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ToolTip")]
        public object ToolTip {
            get { return this.GetValue<object>(BaseLayoutItem.ToolTipProperty, typeof(BaseLayoutItem)); }
            set { SetValue(BaseLayoutItem.ToolTipProperty, value); }
        }
        /// <summary>
        /// Final pair member: routes a MarkupExtension for ToolTipProperty through SetSource and
        /// reads it back through GetSource_, like every _Source member above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseLayoutItem), "ToolTip")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension ToolTip_Source {
            get { return GetSource_(BaseLayoutItem.ToolTipProperty); }
            set { SetSource(BaseLayoutItem.ToolTipProperty, value); }
        }
    }
}
