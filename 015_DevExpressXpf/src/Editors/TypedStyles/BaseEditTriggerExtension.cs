/*
 * Exposes settings of the BaseEdit editor as strongly typed properties on a trigger extension, so
 * code and markup can read or assign values such as AllowNullInput or ShowError through ordinary
 * property syntax. Every property follows one pattern. The getter calls the inherited GetValue<T>
 * with the matching static BaseEdit identifier and typeof(BaseEdit) as the owner. The setter
 * passes the same identifier and the incoming value to the inherited SetValue. The class declares
 * no fields, so any storage belongs to ControlTriggerExtension. The attributes on each property
 * affect only tooling and descriptions, not the values.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Data;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Validation;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles
{
    /// <summary>
    /// Adds no fields, constructors or methods of its own, only wrapper properties. In each wrapper
    /// the getter and setter name the same BaseEdit identifier, so both sides address one setting
    /// and no wrapper touches another wrapper's identifier.
    /// </summary>
    public class BaseEditTriggerExtension : ControlTriggerExtension
    {
        #region AllowNullInput
        /// <summary>
        /// The name string in this attribute is a literal that equals the C# property's own name,
        /// as it does for every wrapper in this class. Renaming the property does not change the
        /// string.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "AllowNullInput")]
        [Category("Behavior")]
        public bool AllowNullInput
        {
            // The type argument given to GetValue matches the property's declared type, here bool.
            // The two agree in every wrapper, and every getter passes typeof(BaseEdit) as the
            // owner type.
            get { return GetValue<bool>(BaseEdit.AllowNullInputProperty, typeof(BaseEdit)); }
            // Setters pass only the identifier and the value, with no owner type. No range, null
            // or type check happens in this class before the call.
            set { SetValue(BaseEdit.AllowNullInputProperty, value); }
        }
        #endregion

        #region AllowUpdateTextBlockWhenPrinting
        /// <summary>
        /// Browsable(false) keeps the property out of a designer property grid, but it still
        /// compiles and can be used from code and markup. Wrappers that also carry
        /// EditorBrowsable(Never) are hidden from code completion as well.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTextBlockWhenPrinting")]
        [Browsable(false)]
        public bool AllowUpdateTextBlockWhenPrinting
        {
            get { return GetValue<bool>(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.AllowUpdateTextBlockWhenPrintingProperty, value); }
        }
        #endregion

        #region AllowUpdateTwoWayBoundPropertiesOnSynchronization
        /// <summary>
        /// Without a Category attribute, a property grid lists this property under its default
        /// group rather than under Behavior.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "AllowUpdateTwoWayBoundPropertiesOnSynchronization")]
        public bool AllowUpdateTwoWayBoundPropertiesOnSynchronization
        {
            get { return GetValue<bool>(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.AllowUpdateTwoWayBoundPropertiesOnSynchronizationProperty, value); }
        }
        #endregion

        #region BorderTemplate
        /// <summary>
        /// Typed as ControlTemplate, not DataTemplate. A null template passes straight through the
        /// setter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "BorderTemplate")]
        [Browsable(false)]
        public ControlTemplate BorderTemplate
        {
            get { return GetValue<ControlTemplate>(BaseEdit.BorderTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.BorderTemplateProperty, value); }
        }
        #endregion

        #region CausesValidation
        /// <summary>
        /// Category comes before the description attribute here, unlike AllowNullInput. The order
        /// of attributes on a member has no effect on their meaning.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "CausesValidation")]
        public bool CausesValidation
        {
            get { return GetValue<bool>(BaseEdit.CausesValidationProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.CausesValidationProperty, value); }
        }
        #endregion

        #region DisableExcessiveUpdatesInInplaceInactiveMode
        /// <summary>
        /// Unlike the plain bool wrappers, this property is Nullable&lt;bool&gt;, so it has three
        /// states: true, false and null. Callers reading it must handle a value with no HasValue
        /// instead of assuming false.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "DisableExcessiveUpdatesInInplaceInactiveMode")]
        public Nullable<bool> DisableExcessiveUpdatesInInplaceInactiveMode
        {
            get { return GetValue<Nullable<bool>>(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisableExcessiveUpdatesInInplaceInactiveModeProperty, value); }
        }
        #endregion

        #region DisplayFormatString
        /// <summary>
        /// A null or empty string is forwarded to SetValue unchanged. This class neither parses nor
        /// checks the format text.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "DisplayFormatString")]
        [Category("Behavior")]
        public string DisplayFormatString
        {
            get { return GetValue<string>(BaseEdit.DisplayFormatStringProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayFormatStringProperty, value); }
        }
        #endregion

        #region DisplayTemplate
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "DisplayTemplate")]
        [Browsable(false)]
        public ControlTemplate DisplayTemplate
        {
            get { return GetValue<ControlTemplate>(BaseEdit.DisplayTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayTemplateProperty, value); }
        }
        #endregion

        #region DisplayTextConverter
        /// <summary>
        /// Any IValueConverter instance, or null, is accepted. The converter is only stored through
        /// SetValue here and is never called in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "DisplayTextConverter")]
        public IValueConverter DisplayTextConverter
        {
            get { return GetValue<IValueConverter>(BaseEdit.DisplayTextConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayTextConverterProperty, value); }
        }
        #endregion

        #region EditMode
        /// <summary>
        /// The property shares its name with its enum type. Under the C# rule for members named
        /// like their type, EditMode in the type-argument position binds to the enum.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditMode")]
        [Browsable(false)]
        public EditMode EditMode
        {
            get { return GetValue<EditMode>(BaseEdit.EditModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditModeProperty, value); }
        }
        #endregion

        #region EditTemplate
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditTemplate")]
        [Browsable(false)]
        public ControlTemplate EditTemplate
        {
            get { return GetValue<ControlTemplate>(BaseEdit.EditTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditTemplateProperty, value); }
        }
        #endregion

        #region EditValue
        /// <summary>
        /// The only wrapper in the Common Properties category. Because it is typed object, any
        /// value is accepted. For example, assigning 5 boxes an int and hands it to SetValue
        /// without conversion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditValue")]
        [Category("Common Properties")]
        public object EditValue
        {
            get { return GetValue<object>(BaseEdit.EditValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueProperty, value); }
        }
        #endregion

        #region EditValueConverter
        /// <summary>
        /// Obsolete makes any C# use of this property produce a compiler warning that carries the
        /// given message. Browsable(false) and EditorBrowsable(Never) also hide it from the
        /// property grid and code completion, though it still compiles.
        /// </summary>
        [Obsolete("Use BindingBase.Converter property instead")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditValueConverter")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public IValueConverter EditValueConverter
        {
            get { return GetValue<IValueConverter>(BaseEdit.EditValueConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueConverterProperty, value); }
        }
        #endregion

        #region EditValuePostDelay
        /// <summary>
        /// Plain int with no check in the wrapper, so zero, negative values or int.MaxValue all
        /// reach SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostDelay")]
        public int EditValuePostDelay
        {
            get { return GetValue<int>(BaseEdit.EditValuePostDelayProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValuePostDelayProperty, value); }
        }
        #endregion

        #region EditValuePostMode
        /// <summary>
        /// Typed as the PostMode enum. An enum accepts any value of its underlying type, and this
        /// wrapper does no range check.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditValuePostMode")]
        public PostMode EditValuePostMode
        {
            get { return GetValue<PostMode>(BaseEdit.EditValuePostModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValuePostModeProperty, value); }
        }
        #endregion

        #region EditValueType
        /// <summary>
        /// Holds a System.Type object such as typeof(int), not an instance of that type. Null
        /// passes through unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "EditValueType")]
        public Type EditValueType
        {
            get { return GetValue<Type>(BaseEdit.EditValueTypeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.EditValueTypeProperty, value); }
        }
        #endregion

        #region ErrorToolTipContentTemplate
        /// <summary>
        /// DataTemplate-typed, like the other tooltip and error templates in this class, while the
        /// border, display and edit templates use ControlTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ErrorToolTipContentTemplate")]
        public DataTemplate ErrorToolTipContentTemplate
        {
            get { return GetValue<DataTemplate>(BaseEdit.ErrorToolTipContentTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ErrorToolTipContentTemplateProperty, value); }
        }
        #endregion

        #region InputTextToEditValueConverter
        /// <summary>
        /// Marked in the same way as EditValueConverter: Obsolete with the same message, hidden
        /// from the property grid and from code completion.
        /// </summary>
        [Obsolete("Use BindingBase.Converter property instead")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "InputTextToEditValueConverter")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public IValueConverter InputTextToEditValueConverter
        {
            get { return GetValue<IValueConverter>(BaseEdit.InputTextToEditValueConverterProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.InputTextToEditValueConverterProperty, value); }
        }
        #endregion

        #region InvalidValueBehavior
        /// <summary>
        /// The name matches its enum type, as EditMode does. The type argument to GetValue still
        /// resolves to the type because only a type can appear there.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "InvalidValueBehavior")]
        public InvalidValueBehavior InvalidValueBehavior
        {
            get { return GetValue<InvalidValueBehavior>(BaseEdit.InvalidValueBehaviorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.InvalidValueBehaviorProperty, value); }
        }
        #endregion

        #region IsPrintingMode
        /// <summary>
        /// Carries no Category or Browsable attribute, so it shows in the property grid under the
        /// default group.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "IsPrintingMode")]
        public bool IsPrintingMode
        {
            get { return GetValue<bool>(BaseEdit.IsPrintingModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsPrintingModeProperty, value); }
        }
        #endregion

        #region IsReadOnly
        /// <summary>
        /// Grouped with the other Behavior settings. Only the BaseEdit identifier named here is
        /// read or written.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "IsReadOnly")]
        [Category("Behavior")]
        public bool IsReadOnly
        {
            get { return GetValue<bool>(BaseEdit.IsReadOnlyProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsReadOnlyProperty, value); }
        }
        #endregion

        #region NullText
        /// <summary>
        /// A null or empty string is forwarded as given, as with DisplayFormatString.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "NullText")]
        public string NullText
        {
            get { return GetValue<string>(BaseEdit.NullTextProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.NullTextProperty, value); }
        }
        #endregion

        #region NullValue
        /// <summary>
        /// Typed object like EditValue, so boxed values of any type, or null, pass through.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "NullValue")]
        public object NullValue
        {
            get { return GetValue<object>(BaseEdit.NullValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.NullValueProperty, value); }
        }
        #endregion

        #region ShowBorder
        /// <summary>
        /// The only wrapper in the Appearance category.
        /// </summary>
        [Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowBorder")]
        public bool ShowBorder
        {
            get { return GetValue<bool>(BaseEdit.ShowBorderProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowBorderProperty, value); }
        }
        #endregion

        #region ShowBorderInInplaceMode
        /// <summary>
        /// Writes a different identifier from ShowBorder, so assigning one of the two leaves the
        /// other untouched in this class. Both Browsable and EditorBrowsable hide it.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowBorderInInplaceMode")]
        public bool ShowBorderInInplaceMode
        {
            get { return GetValue<bool>(BaseEdit.ShowBorderInInplaceModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowBorderInInplaceModeProperty, value); }
        }
        #endregion

        #region ShowError
        /// <summary>
        /// A separate identifier from ShowErrorToolTip, so the two flags are set independently
        /// here.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowError")]
        public bool ShowError
        {
            get { return GetValue<bool>(BaseEdit.ShowErrorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowErrorProperty, value); }
        }
        #endregion

        #region ShowErrorToolTip
        /// <summary>
        /// Grouped under Behavior like ShowError, with its own identifier.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowErrorToolTip")]
        public bool ShowErrorToolTip
        {
            get { return GetValue<bool>(BaseEdit.ShowErrorToolTipProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowErrorToolTipProperty, value); }
        }
        #endregion

        #region ShowNullText
        /// <summary>
        /// Independent of ShowNullTextForEmptyValue in this class, because each wrapper targets its
        /// own identifier.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowNullText")]
        public bool ShowNullText
        {
            get { return GetValue<bool>(BaseEdit.ShowNullTextProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowNullTextProperty, value); }
        }
        #endregion

        #region ShowNullTextForEmptyValue
        /// <summary>
        /// Assigning this property does not assign ShowNullText.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShowNullTextForEmptyValue")]
        public bool ShowNullTextForEmptyValue
        {
            get { return GetValue<bool>(BaseEdit.ShowNullTextForEmptyValueProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShowNullTextForEmptyValueProperty, value); }
        }
        #endregion

        #region StyleSettings
        /// <summary>
        /// Holds a BaseEditStyleSettings object as a single value. The wrapper does not copy or
        /// inspect it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "StyleSettings")]
        [Browsable(false)]
        public BaseEditStyleSettings StyleSettings
        {
            get { return GetValue<BaseEditStyleSettings>(BaseEdit.StyleSettingsProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.StyleSettingsProperty, value); }
        }
        #endregion

        #region TrimmedTextToolTipContentTemplate
        /// <summary>
        /// DataTemplate-typed, like ErrorToolTipContentTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "TrimmedTextToolTipContentTemplate")]
        public DataTemplate TrimmedTextToolTipContentTemplate
        {
            get { return GetValue<DataTemplate>(BaseEdit.TrimmedTextToolTipContentTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.TrimmedTextToolTipContentTemplateProperty, value); }
        }
        #endregion

        #region ValidateOnEnterKeyPressed
        /// <summary>
        /// Separate from ValidateOnTextInput. Setting one flag here writes only its own identifier.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnEnterKeyPressed")]
        public bool ValidateOnEnterKeyPressed
        {
            get { return GetValue<bool>(BaseEdit.ValidateOnEnterKeyPressedProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidateOnEnterKeyPressedProperty, value); }
        }
        #endregion

        #region ValidateOnTextInput
        /// <summary>
        /// Grouped under Behavior with the other validation flags.
        /// </summary>
        [Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ValidateOnTextInput")]
        public bool ValidateOnTextInput
        {
            get { return GetValue<bool>(BaseEdit.ValidateOnTextInputProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidateOnTextInputProperty, value); }
        }
        #endregion

        #region ValidationErrorTemplate
        /// <summary>
        /// A DataTemplate, unlike BorderTemplate and ActualBorderTemplate, which take
        /// ControlTemplate values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ValidationErrorTemplate")]
        public DataTemplate ValidationErrorTemplate
        {
            get { return GetValue<DataTemplate>(BaseEdit.ValidationErrorTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidationErrorTemplateProperty, value); }
        }
        #endregion

        #region ActualBorderTemplate
        /// <summary>
        /// Starting here, the Actual and status-style properties are written exactly like the
        /// earlier wrappers, with a public setter that forwards to SetValue. This class places no
        /// extra restriction on writing them.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ActualBorderTemplate")]
        public ControlTemplate ActualBorderTemplate
        {
            get { return GetValue<ControlTemplate>(BaseEdit.ActualBorderTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ActualBorderTemplateProperty, value); }
        }
        #endregion

        #region ActualEditorControlTemplate
        /// <summary>
        /// Uses its own identifier, separate from EditTemplate and DisplayTemplate, so setting this
        /// does not assign either of those here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ActualEditorControlTemplate")]
        public ControlTemplate ActualEditorControlTemplate
        {
            get { return GetValue<ControlTemplate>(BaseEdit.ActualEditorControlTemplateProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ActualEditorControlTemplateProperty, value); }
        }
        #endregion

        #region DisplayText
        /// <summary>
        /// Uses a different identifier from DisplayFormatString and NullText. A string assigned
        /// here goes only to DisplayText's identifier.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "DisplayText")]
        public string DisplayText
        {
            get { return GetValue<string>(BaseEdit.DisplayTextProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.DisplayTextProperty, value); }
        }
        #endregion

        #region HasValidationError
        /// <summary>
        /// A plain bool that is independent of the ValidationError property in this class. Setting
        /// one does not change the other here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "HasValidationError")]
        public bool HasValidationError
        {
            get { return GetValue<bool>(BaseEdit.HasValidationErrorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.HasValidationErrorProperty, value); }
        }
        #endregion

        #region IsEditorActive
        /// <summary>
        /// Follows the same GetValue and SetValue pattern with the bool type argument.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "IsEditorActive")]
        public bool IsEditorActive
        {
            get { return GetValue<bool>(BaseEdit.IsEditorActiveProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsEditorActiveProperty, value); }
        }
        #endregion

        #region IsNullTextVisible
        /// <summary>
        /// Separate from ShowNullText. This class does not compute one from the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "IsNullTextVisible")]
        public bool IsNullTextVisible
        {
            get { return GetValue<bool>(BaseEdit.IsNullTextVisibleProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.IsNullTextVisibleProperty, value); }
        }
        #endregion

        #region ShouldDisableExcessiveUpdatesInInplaceInactiveMode
        /// <summary>
        /// Unlike DisableExcessiveUpdatesInInplaceInactiveMode, this is a plain bool and cannot
        /// hold null. The two use different identifiers, and this one is hidden from the property
        /// grid and code completion.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ShouldDisableExcessiveUpdatesInInplaceInactiveMode")]
        public bool ShouldDisableExcessiveUpdatesInInplaceInactiveMode
        {
            get { return GetValue<bool>(BaseEdit.ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ShouldDisableExcessiveUpdatesInInplaceInactiveModeProperty, value); }
        }
        #endregion

        #region ValidationError
        /// <summary>
        /// BaseValidationError comes from DevExpress.Xpf.Editors.Validation, which is the only
        /// reason for that using directive. A null error object is forwarded unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BaseEdit), "ValidationError")]
        public BaseValidationError ValidationError
        {
            get { return GetValue<BaseValidationError>(BaseEdit.ValidationErrorProperty, typeof(BaseEdit)); }
            set { SetValue(BaseEdit.ValidationErrorProperty, value); }
        }
        #endregion
    }
}
