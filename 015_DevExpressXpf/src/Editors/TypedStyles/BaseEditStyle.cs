/*
 * Exposes BaseEdit's dependency properties and routed events as strongly typed members of a style
 * object, so a style for the editor can be written with ordinary property syntax. Each setting
 * comes as a pair. A typed property reads through GetValue<T>, passing the BaseEdit property
 * identifier and typeof(BaseEdit), and writes through SetValue. A MarkupExtension property ending
 * in _Source calls GetSource_ and SetSource with the same identifier. Events forward to AddHandler
 * and RemoveHandler with BaseEdit's routed event identifiers. The class declares no fields, so all
 * storage goes through the inherited ControlStyle methods.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Adds no constructor and no state to ControlStyle, so every member below only forwards to
    /// inherited methods. A new BaseEdit setting needs both halves of its pair. Both halves must
    /// use the same property identifier and the same member-name string in DXTypedStyleDescription.
    /// </summary>
    public class BaseEditStyle : ControlStyle {
        /// <summary>
        /// Reports BaseEdit as the type this style applies to. Each getter below also passes
        /// typeof(BaseEdit), so this return value and those arguments name the same owner type.
        /// </summary>
        protected override Type GetTargetType() { return typeof(BaseEdit); }
        /// <summary>
        /// The member name is given to DXTypedStyleDescription as a plain string literal, not
        /// nameof. Renaming the property therefore leaves the string unchanged without any compiler
        /// error. Category("Behavior") groups the member under Behavior in a property grid.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowNullInput")]
        [Category("Behavior")]
        public bool AllowNullInput {
            // The generic argument bool matches the property's declared type, so the getter's
            // result needs no cast. The setter passes the value to SetValue as given.
            get { return GetValue<bool>(BaseEdit.AllowNullInputProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.AllowNullInputProperty, value); }
        }
        /// <summary>
        /// The _Source twin takes a MarkupExtension, such as a Binding or a resource lookup, for
        /// the same AllowNullInputProperty that the plain bool property writes. It repeats the same
        /// Category and description attributes.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowNullInput")]
        public MarkupExtension AllowNullInput_Source {
            // GetSource_ receives only the property identifier, without the owner type that
            // GetValue<T> takes. It returns the stored MarkupExtension object itself, not a value
            // of type bool.
            get { return GetSource_(BaseEdit.AllowNullInputProperty); }
            set { SetSource(BaseEdit.AllowNullInputProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides the member from property grids but leaves it usable from code and
        /// XAML. Its _Source twin carries the same attribute, so both halves of the pair stay
        /// hidden together.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTextBlockWhenPrinting")]
        public bool AllowUpdateTextBlockWhenPrinting {
            get { return GetValue<bool>(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTextBlockWhenPrinting")]
        [Browsable(false)]
        public MarkupExtension AllowUpdateTextBlockWhenPrinting_Source {
            get { return GetSource_(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty); }
            set { SetSource(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty, value); }
        }
        /// <summary>
        /// No Category attribute is applied, so a property grid does not place this pair in the
        /// Behavior group.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTwoWayBoundPropertiesOnSynchronization")]
        public bool AllowUpdateTwoWayBoundPropertiesOnSynchronization {
            get { return GetValue<bool>(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTwoWayBoundPropertiesOnSynchronization")]
        public MarkupExtension AllowUpdateTwoWayBoundPropertiesOnSynchronization_Source {
            get { return GetSource_(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty); }
            set { SetSource(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, value); }
        }
        /// <summary>
        /// Typed as ControlTemplate, so a DataTemplate cannot be assigned through this property. A
        /// template that comes from a resource or binding goes through BorderTemplate_Source
        /// instead.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(BaseEdit), "BorderTemplate")]
        public ControlTemplate BorderTemplate {
            get { return GetValue<ControlTemplate>(BaseEdit.BorderTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.BorderTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "BorderTemplate")]
        [Browsable(false)]
        public MarkupExtension BorderTemplate_Source {
            get { return GetSource_(BaseEdit.BorderTemplateProperty); }
            set { SetSource(BaseEdit.BorderTemplateProperty, value); }
        }
        /// <summary>
        /// Same bool-plus-_Source pattern as AllowNullInput, grouped under Behavior. Only the
        /// dependency property identifier differs between the two pairs.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "CausesValidation")]
        [Category("Behavior")]
        public bool CausesValidation {
            get { return GetValue<bool>(BaseEdit.CausesValidationProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.CausesValidationProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "CausesValidation")]
        public MarkupExtension CausesValidation_Source {
            get { return GetSource_(BaseEdit.CausesValidationProperty); }
            set { SetSource(BaseEdit.CausesValidationProperty, value); }
        }
        /// <summary>
        /// Declared as bool? rather than bool, and GetValue is instantiated with bool?. Null is
        /// therefore a third value, distinct from false, that callers must handle when they read
        /// this property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "DisableExcessiveUpdatesInInplaceInactiveMode")]
        public bool? DisableExcessiveUpdatesInInplaceInactiveMode {
            get { return GetValue<bool?>(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "DisableExcessiveUpdatesInInplaceInactiveMode")]
        public MarkupExtension DisableExcessiveUpdatesInInplaceInactiveMode_Source {
            get { return GetSource_(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty); }
            set { SetSource(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); }
        }
        /// <summary>
        /// A plain string passed straight to SetValue. No format checking happens here, so an
        /// invalid format string is stored just as it was assigned.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayFormatString")]
        public string DisplayFormatString {
            get { return GetValue<string>(BaseEdit.DisplayFormatStringProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayFormatStringProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayFormatString")]
        [Category("Behavior")]
        public MarkupExtension DisplayFormatString_Source {
            get { return GetSource_(BaseEdit.DisplayFormatStringProperty); }
            set { SetSource(BaseEdit.DisplayFormatStringProperty, value); }
        }
        /// <summary>
        /// DisplayTemplate and EditTemplate follow the same ControlTemplate pattern as
        /// BorderTemplate. All three pairs carry Browsable(false).
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayTemplate")]
        public ControlTemplate DisplayTemplate {
            get { return GetValue<ControlTemplate>(BaseEdit.DisplayTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayTemplate")]
        [Browsable(false)]
        public MarkupExtension DisplayTemplate_Source {
            get { return GetSource_(BaseEdit.DisplayTemplateProperty); }
            set { SetSource(BaseEdit.DisplayTemplateProperty, value); }
        }
        /// <summary>
        /// Typed as System.Windows.Data.IValueConverter, so any WPF value converter instance can be
        /// assigned. The type is written fully qualified because the file does not import
        /// System.Windows.Data.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayTextConverter")]
        public System.Windows.Data.IValueConverter DisplayTextConverter {
            get { return GetValue<System.Windows.Data.IValueConverter>(BaseEdit.DisplayTextConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayTextConverterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "DisplayTextConverter")]
        public MarkupExtension DisplayTextConverter_Source {
            get { return GetSource_(BaseEdit.DisplayTextConverterProperty); }
            set { SetSource(BaseEdit.DisplayTextConverterProperty, value); }
        }
        /// <summary>
        /// The name EditMode is both this property's name and its type. C# resolves the EditMode
        /// inside GetValue&lt;EditMode&gt; to the type, because the simple name matches a member
        /// and a type of the same name.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditMode")]
        [Browsable(false)]
        public EditMode EditMode {
            get { return GetValue<EditMode>(BaseEdit.EditModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditModeProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(BaseEdit), "EditMode")]
        public MarkupExtension EditMode_Source {
            get { return GetSource_(BaseEdit.EditModeProperty); }
            set { SetSource(BaseEdit.EditModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditTemplate")]
        [Browsable(false)]
        public ControlTemplate EditTemplate {
            get { return GetValue<ControlTemplate>(BaseEdit.EditTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditTemplateProperty, value); }
        }
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(BaseEdit), "EditTemplate")]
        public MarkupExtension EditTemplate_Source {
            get { return GetSource_(BaseEdit.EditTemplateProperty); }
            set { SetSource(BaseEdit.EditTemplateProperty, value); }
        }
        /// <summary>
        /// Typed object, so any value, including a boxed value type, is forwarded. Nothing in this
        /// class checks it against EditValueType.
        /// </summary>
        [Category("Common Properties")]
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValue")]
        public object EditValue {
            get { return GetValue<object>(BaseEdit.EditValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValue")]
        [Category("Common Properties")]
        public MarkupExtension EditValue_Source {
            get { return GetSource_(BaseEdit.EditValueProperty); }
            set { SetSource(BaseEdit.EditValueProperty, value); }
        }
        /// <summary>
        /// Obsolete makes the compiler warn at every use of this member. Browsable(false) and
        /// EditorBrowsableState.Never hide it from property grids and IntelliSense. The accessors
        /// still forward normally, so a style that sets it still reaches
        /// EditValueConverterProperty.
        /// </summary>
        [Obsolete("Use BindingBase.Converter property instead"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueConverter")]
        public System.Windows.Data.IValueConverter EditValueConverter {
            get { return GetValue<System.Windows.Data.IValueConverter>(BaseEdit.EditValueConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueConverterProperty, value); }
        }
        /// <summary>
        /// The _Source twin carries the same three attributes, so both ways of setting
        /// EditValueConverter warn and stay hidden together.
        /// </summary>
        [Obsolete("Use BindingBase.Converter property instead"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueConverter")]
        public MarkupExtension EditValueConverter_Source {
            get { return GetSource_(BaseEdit.EditValueConverterProperty); }
            set { SetSource(BaseEdit.EditValueConverterProperty, value); }
        }
        /// <summary>
        /// A plain int with no range check in this class. Zero or a negative number is passed to
        /// SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostDelay")]
        public int EditValuePostDelay {
            get { return GetValue<int>(BaseEdit.EditValuePostDelayProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValuePostDelayProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostDelay")]
        public MarkupExtension EditValuePostDelay_Source {
            get { return GetSource_(BaseEdit.EditValuePostDelayProperty); }
            set { SetSource(BaseEdit.EditValuePostDelayProperty, value); }
        }
        /// <summary>
        /// Typed as the PostMode enum. The plain setter writes an enum constant, while
        /// EditValuePostMode_Source lets a binding supply it instead.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostMode")]
        public PostMode EditValuePostMode {
            get { return GetValue<PostMode>(BaseEdit.EditValuePostModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValuePostModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostMode")]
        public MarkupExtension EditValuePostMode_Source {
            get { return GetSource_(BaseEdit.EditValuePostModeProperty); }
            set { SetSource(BaseEdit.EditValuePostModeProperty, value); }
        }
        /// <summary>
        /// Stores a System.Type object, not an instance of that type. The getter reads it with
        /// GetValue&lt;Type&gt;, and nothing here compares it with EditValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueType")]
        public Type EditValueType {
            get { return GetValue<Type>(BaseEdit.EditValueTypeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueType")]
        public MarkupExtension EditValueType_Source {
            get { return GetSource_(BaseEdit.EditValueTypeProperty); }
            set { SetSource(BaseEdit.EditValueTypeProperty, value); }
        }
        /// <summary>
        /// Unlike the ControlTemplate pairs above, this pair and the ValidationErrorTemplate and
        /// TrimmedTextToolTipContentTemplate pairs below are typed DataTemplate. Only a data
        /// template is accepted through these setters.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ErrorToolTipContentTemplate")]
        public DataTemplate ErrorToolTipContentTemplate {
            get { return GetValue<DataTemplate>(BaseEdit.ErrorToolTipContentTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ErrorToolTipContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ErrorToolTipContentTemplate")]
        public MarkupExtension ErrorToolTipContentTemplate_Source {
            get { return GetSource_(BaseEdit.ErrorToolTipContentTemplateProperty); }
            set { SetSource(BaseEdit.ErrorToolTipContentTemplateProperty, value); }
        }
        /// <summary>
        /// Marked exactly like EditValueConverter: obsolete, hidden from grids and IntelliSense,
        /// yet still forwarding to its own dependency property.
        /// </summary>
        [Obsolete("Use BindingBase.Converter property instead"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(BaseEdit), "InputTextToEditValueConverter")]
        public System.Windows.Data.IValueConverter InputTextToEditValueConverter {
            get { return GetValue<System.Windows.Data.IValueConverter>(BaseEdit.InputTextToEditValueConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.InputTextToEditValueConverterProperty, value); }
        }
        [Obsolete("Use BindingBase.Converter property instead"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(BaseEdit), "InputTextToEditValueConverter")]
        public MarkupExtension InputTextToEditValueConverter_Source {
            get { return GetSource_(BaseEdit.InputTextToEditValueConverterProperty); }
            set { SetSource(BaseEdit.InputTextToEditValueConverterProperty, value); }
        }
        /// <summary>
        /// The enum type is written with its full namespace because the file imports no Validation
        /// namespace. The getter's generic argument repeats that full name so it matches the
        /// property type.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "InvalidValueBehavior")]
        public DevExpress.Xpf.Editors.Validation.InvalidValueBehavior InvalidValueBehavior {
            get { return GetValue<DevExpress.Xpf.Editors.Validation.InvalidValueBehavior>(BaseEdit.InvalidValueBehaviorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.InvalidValueBehaviorProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "InvalidValueBehavior")]
        public MarkupExtension InvalidValueBehavior_Source {
            get { return GetSource_(BaseEdit.InvalidValueBehaviorProperty); }
            set { SetSource(BaseEdit.InvalidValueBehaviorProperty, value); }
        }
        /// <summary>
        /// IsPrintingMode and AllowUpdateTextBlockWhenPrinting are separate dependency properties.
        /// Setting one through this style does not change the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "IsPrintingMode")]
        public bool IsPrintingMode {
            get { return GetValue<bool>(BaseEdit.IsPrintingModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsPrintingModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "IsPrintingMode")]
        public MarkupExtension IsPrintingMode_Source {
            get { return GetSource_(BaseEdit.IsPrintingModeProperty); }
            set { SetSource(BaseEdit.IsPrintingModeProperty, value); }
        }
        /// <summary>
        /// Same bool pattern grouped under Behavior. IsReadOnly and IsReadOnly_Source write the
        /// same IsReadOnlyProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "IsReadOnly")]
        public bool IsReadOnly {
            get { return GetValue<bool>(BaseEdit.IsReadOnlyProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsReadOnlyProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "IsReadOnly")]
        public MarkupExtension IsReadOnly_Source {
            get { return GetSource_(BaseEdit.IsReadOnlyProperty); }
            set { SetSource(BaseEdit.IsReadOnlyProperty, value); }
        }
        /// <summary>
        /// NullText is a string, while NullValue below is an object. Each pair keys on its own
        /// identifier, so the two are stored independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "NullText")]
        public string NullText {
            get { return GetValue<string>(BaseEdit.NullTextProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.NullTextProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "NullText")]
        public MarkupExtension NullText_Source {
            get { return GetSource_(BaseEdit.NullTextProperty); }
            set { SetSource(BaseEdit.NullTextProperty, value); }
        }
        /// <summary>
        /// Typed object like EditValue, so any value, including null, is passed through to
        /// SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "NullValue")]
        public object NullValue {
            get { return GetValue<object>(BaseEdit.NullValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.NullValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "NullValue")]
        public MarkupExtension NullValue_Source {
            get { return GetSource_(BaseEdit.NullValueProperty); }
            set { SetSource(BaseEdit.NullValueProperty, value); }
        }
        /// <summary>
        /// Grouped under Appearance rather than Behavior. ShowBorderInInplaceMode below is a
        /// separate property keyed on its own identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowBorder")]
        [Category("Appearance")]
        public bool ShowBorder {
            get { return GetValue<bool>(BaseEdit.ShowBorderProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowBorderProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowBorder")]
        public MarkupExtension ShowBorder_Source {
            get { return GetSource_(BaseEdit.ShowBorderProperty); }
            set { SetSource(BaseEdit.ShowBorderProperty, value); }
        }
        /// <summary>
        /// The description attribute and both hiding attributes share one bracket. This is
        /// equivalent to writing them separately and hides the pair from grids and IntelliSense
        /// without marking it obsolete.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowBorderInInplaceMode"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public bool ShowBorderInInplaceMode {
            get { return GetValue<bool>(BaseEdit.ShowBorderInInplaceModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowBorderInInplaceModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowBorderInInplaceMode"), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension ShowBorderInInplaceMode_Source {
            get { return GetSource_(BaseEdit.ShowBorderInInplaceModeProperty); }
            set { SetSource(BaseEdit.ShowBorderInInplaceModeProperty, value); }
        }
        /// <summary>
        /// ShowError and ShowErrorToolTip are independent bool pairs, each forwarding to its own
        /// BaseEdit property under Behavior.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowError")]
        [Category("Behavior")]
        public bool ShowError {
            get { return GetValue<bool>(BaseEdit.ShowErrorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowErrorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowError")]
        [Category("Behavior")]
        public MarkupExtension ShowError_Source {
            get { return GetSource_(BaseEdit.ShowErrorProperty); }
            set { SetSource(BaseEdit.ShowErrorProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowErrorToolTip")]
        public bool ShowErrorToolTip {
            get { return GetValue<bool>(BaseEdit.ShowErrorToolTipProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowErrorToolTipProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowErrorToolTip")]
        [Category("Behavior")]
        public MarkupExtension ShowErrorToolTip_Source {
            get { return GetSource_(BaseEdit.ShowErrorToolTipProperty); }
            set { SetSource(BaseEdit.ShowErrorToolTipProperty, value); }
        }
        /// <summary>
        /// ShowNullText and ShowNullTextForEmptyValue are separate pairs. Assigning one through the
        /// style does not set the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowNullText")]
        public bool ShowNullText {
            get { return GetValue<bool>(BaseEdit.ShowNullTextProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowNullTextProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowNullText")]
        public MarkupExtension ShowNullText_Source {
            get { return GetSource_(BaseEdit.ShowNullTextProperty); }
            set { SetSource(BaseEdit.ShowNullTextProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowNullTextForEmptyValue")]
        public bool ShowNullTextForEmptyValue {
            get { return GetValue<bool>(BaseEdit.ShowNullTextForEmptyValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowNullTextForEmptyValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ShowNullTextForEmptyValue")]
        public MarkupExtension ShowNullTextForEmptyValue_Source {
            get { return GetSource_(BaseEdit.ShowNullTextForEmptyValueProperty); }
            set { SetSource(BaseEdit.ShowNullTextForEmptyValueProperty, value); }
        }
        /// <summary>
        /// Typed as BaseEditStyleSettings, so a settings object compiles here only if its class is
        /// BaseEditStyleSettings or derives from it.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "StyleSettings")]
        [Browsable(false)]
        public BaseEditStyleSettings StyleSettings {
            get { return GetValue<BaseEditStyleSettings>(BaseEdit.StyleSettingsProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.StyleSettingsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "StyleSettings")]
        [Browsable(false)]
        public MarkupExtension StyleSettings_Source {
            get { return GetSource_(BaseEdit.StyleSettingsProperty); }
            set { SetSource(BaseEdit.StyleSettingsProperty, value); }
        }
        /// <summary>
        /// A DataTemplate pair that follows the same forwarding pattern as
        /// ErrorToolTipContentTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "TrimmedTextToolTipContentTemplate")]
        public DataTemplate TrimmedTextToolTipContentTemplate {
            get { return GetValue<DataTemplate>(BaseEdit.TrimmedTextToolTipContentTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.TrimmedTextToolTipContentTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "TrimmedTextToolTipContentTemplate")]
        public MarkupExtension TrimmedTextToolTipContentTemplate_Source {
            get { return GetSource_(BaseEdit.TrimmedTextToolTipContentTemplateProperty); }
            set { SetSource(BaseEdit.TrimmedTextToolTipContentTemplateProperty, value); }
        }
        /// <summary>
        /// ValidateOnEnterKeyPressed and ValidateOnTextInput are two bool pairs under Behavior.
        /// Each forwards to its own BaseEdit property.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnEnterKeyPressed")]
        [Category("Behavior")]
        public bool ValidateOnEnterKeyPressed {
            get { return GetValue<bool>(BaseEdit.ValidateOnEnterKeyPressedProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidateOnEnterKeyPressedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnEnterKeyPressed")]
        [Category("Behavior")]
        public MarkupExtension ValidateOnEnterKeyPressed_Source {
            get { return GetSource_(BaseEdit.ValidateOnEnterKeyPressedProperty); }
            set { SetSource(BaseEdit.ValidateOnEnterKeyPressedProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnTextInput")]
        public bool ValidateOnTextInput {
            get { return GetValue<bool>(BaseEdit.ValidateOnTextInputProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidateOnTextInputProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnTextInput")]
        [Category("Behavior")]
        public MarkupExtension ValidateOnTextInput_Source {
            get { return GetSource_(BaseEdit.ValidateOnTextInputProperty); }
            set { SetSource(BaseEdit.ValidateOnTextInputProperty, value); }
        }
        /// <summary>
        /// Another DataTemplate pair. It has no Category attribute, so it is not grouped with the
        /// validation switches above it.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidationErrorTemplate")]
        public DataTemplate ValidationErrorTemplate {
            get { return GetValue<DataTemplate>(BaseEdit.ValidationErrorTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidationErrorTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "ValidationErrorTemplate")]
        public MarkupExtension ValidationErrorTemplate_Source {
            get { return GetSource_(BaseEdit.ValidationErrorTemplateProperty); }
            set { SetSource(BaseEdit.ValidationErrorTemplateProperty, value); }
        }
        /// <summary>
        /// Custom add and remove accessors mean the class declares no delegate field. Each handler
        /// goes to AddHandler or RemoveHandler together with BaseEdit's routed event identifier.
        /// Removing a handler works only when the same delegate is passed to remove.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "CustomDisplayText")]
        public event CustomDisplayTextEventHandler CustomDisplayText {
            add { AddHandler(BaseEdit.CustomDisplayTextEvent, value); }
            remove { RemoveHandler(BaseEdit.CustomDisplayTextEvent, value); }
        }
        /// <summary>
        /// Uses the standard WPF RoutedEventHandler, while the other events here use their own
        /// handler delegate types. Otherwise the forwarding is the same.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditorActivated")]
        public event System.Windows.RoutedEventHandler EditorActivated {
            add { AddHandler(BaseEdit.EditorActivatedEvent, value); }
            remove { RemoveHandler(BaseEdit.EditorActivatedEvent, value); }
        }
        /// <summary>
        /// EditValueChanged and EditValueChanging below are two separate routed events with their
        /// own identifiers and delegate types. A handler added to one is not registered for the
        /// other.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueChanged")]
        public event EditValueChangedEventHandler EditValueChanged {
            add { AddHandler(BaseEdit.EditValueChangedEvent, value); }
            remove { RemoveHandler(BaseEdit.EditValueChangedEvent, value); }
        }
        [DXTypedStyleDescription(typeof(BaseEdit), "EditValueChanging")]
        public event EditValueChangingEventHandler EditValueChanging {
            add { AddHandler(BaseEdit.EditValueChangingEvent, value); }
            remove { RemoveHandler(BaseEdit.EditValueChangingEvent, value); }
        }
        /// <summary>
        /// Validate forwards to BaseEdit.ValidateEvent with a handler type from the Validation
        /// namespace. Like every event here, it keeps no handler list in this object.
        /// </summary>
        [DXTypedStyleDescription(typeof(BaseEdit), "Validate")]
        public event DevExpress.Xpf.Editors.Validation.ValidateEventHandler Validate {
            add { AddHandler(BaseEdit.ValidateEvent, value); }
            remove { RemoveHandler(BaseEdit.ValidateEvent, value); }
        }
    }
}
