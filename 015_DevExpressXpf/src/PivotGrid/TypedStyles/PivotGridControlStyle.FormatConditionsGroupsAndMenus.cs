/*
 * Exposes PivotGridControl dependency properties as strongly typed CLR properties on a
 * ControlStyle subclass, so a style can set them with compile-time types instead of untyped
 * setters. Most properties come as a pair: a typed accessor that reads through GetValue<T> with
 * the key and typeof(PivotGridControl) and writes through SetValue, and a _Source accessor that
 * passes a MarkupExtension through GetSource_ and SetSource under the same key. The members keep
 * no fields; all storage goes through the inherited ControlStyle methods, and this code requires
 * no call order. Each member also carries a designer Category and a DXTypedStyleDescription that
 * names the control and the property.
 */
namespace DevExpress.Xpf.PivotGrid.TypedStyles { 
 
    public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
 
        /// <summary>
        /// Typed accessor for FieldListTemplate, returned as a ControlTemplate. The getter passes
        /// the dependency property key together with typeof(PivotGridControl), and the type
        /// argument fixes the result as ControlTemplate, so callers need no cast. The setter
        /// forwards the value to SetValue without a check of its own, so null is handed on as
        /// given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldListTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Controls.ControlTemplate FieldListTemplate {
            get {
                // The key and the owner type go to GetValue together. When copying this line for a
                // new property, change both the key and the type argument, or the getter will ask
                // for a value of the wrong type.
                return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldListTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // No validation or coercion happens here. Whatever reaches SetValue is exactly the
                // assigned reference.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldListTemplateProperty, value);
            }
        }
        /// <summary>
        /// Source counterpart of FieldListTemplate. It takes a MarkupExtension object, such as a
        /// binding or a resource reference, rather than a finished ControlTemplate. It uses the
        /// same FieldListTemplateProperty key, the same description name and the same Category as
        /// the typed accessor. Each pair in this class repeats those three on both members, so keep
        /// them matching when adding or renaming a pair.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldListTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension FieldListTemplate_Source {
            get {
                // Unlike the typed getter, GetSource_ receives only the key, with no owner type
                // and no type argument. The result is therefore typed only as MarkupExtension, and
                // a caller that needs a specific extension type must cast it.
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldListTemplateProperty);
            }
            set {
                // The setter passes the extension object itself to SetSource under the same key
                // that the typed setter writes.
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldListTemplateProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FieldsSource, declared as non-generic IEnumerable. The item type is
        /// not fixed at compile time, so an array, a List&lt;T&gt; or an
        /// ObservableCollection&lt;T&gt; all fit, and so does null. Nothing here enumerates the
        /// sequence; the reference is forwarded as given.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldsSource")]
        public System.Collections.IEnumerable FieldsSource {
            get {
                // The type argument is IEnumerable, so a value read back is seen only through that
                // interface. To reach list-specific members, the caller must cast to the concrete
                // collection type.
                return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldsSourceProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldsSourceProperty, value);
            }
        }
        /// <summary>
        /// Lets the fields collection come from a markup extension, for example a binding to a
        /// collection elsewhere, instead of a fixed IEnumerable instance. Both members of this pair
        /// sit in the Data category.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldsSource")]
        public System.Windows.Markup.MarkupExtension FieldsSource_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldsSourceProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldsSourceProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FieldValueStyle as a System.Windows.Style. This class does not
        /// inspect the Style, including its TargetType, so any Style instance or null reaches
        /// SetValue unchanged.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueStyle")]
        public System.Windows.Style FieldValueStyle {
            get {
                return GetValue<System.Windows.Style>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueStyleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueStyleProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FieldValueStyle. It writes through SetSource under
        /// FieldValueStyleProperty, the key the typed accessor uses.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueStyle")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension FieldValueStyle_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueStyleProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueStyleProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FieldValueTemplate as a DataTemplate. This is a DataTemplate, not the
        /// ControlTemplate used by FieldListTemplate, so a ControlTemplate cannot be assigned here
        /// without a compile error.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueTemplate")]
        public System.Windows.DataTemplate FieldValueTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The value is forwarded as given. A DataTemplate has no compile-time tie to the
                // data it will show, so mismatches surface only when the template is applied.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateProperty, value);
            }
        }
        /// <summary>
        /// Source form of FieldValueTemplate, in the Templates category like its typed partner.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension FieldValueTemplate_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateProperty, value);
            }
        }
        /// <summary>
        /// DataTemplateSelector partner of FieldValueTemplate. Each of the two uses its own
        /// dependency property key, and this class sets no rule between them, so a style may carry
        /// either, both or neither.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector FieldValueTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FieldValueTemplateSelector, written under
        /// FieldValueTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldValueTemplateSelector")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Markup.MarkupExtension FieldValueTemplateSelector_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateSelectorProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldValueTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Reads and writes FieldWidth as a double. The type argument is the non-nullable double,
        /// so the getter always yields a number, never null. The setter accepts any double,
        /// including 0, negative values, NaN and infinities, and passes it on without a check of
        /// its own.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldWidth")]
        public double FieldWidth {
            get {
                // Because T is double, a caller comparing the result must handle NaN on its own
                // terms. NaN == NaN is false in C#, so a plain equality test cannot detect it; use
                // double.IsNaN.
                return GetValue<double>(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldWidthProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldWidthProperty, value);
            }
        }
        /// <summary>
        /// Source form of FieldWidth. A markup extension here stands in for a numeric literal, and
        /// both members are in the Layout category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FieldWidth")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension FieldWidth_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldWidthProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FieldWidthProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for FilterByVisibleFieldsOnly in the Data Options category. As a
        /// non-nullable bool, the getter returns true or false and cannot report an unset state
        /// through its return value.
        /// </summary>
        [System.ComponentModel.Category("Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FilterByVisibleFieldsOnly")]
        public bool FilterByVisibleFieldsOnly {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.FilterByVisibleFieldsOnlyProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FilterByVisibleFieldsOnlyProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FilterByVisibleFieldsOnly. It allows a binding or resource to
        /// supply the flag instead of a fixed true or false.
        /// </summary>
        [System.ComponentModel.Category("Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FilterByVisibleFieldsOnly")]
        public System.Windows.Markup.MarkupExtension FilterByVisibleFieldsOnly_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FilterByVisibleFieldsOnlyProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FilterByVisibleFieldsOnlyProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for FixedRowHeaders. It and LoadingPanelDelay are the only typed
        /// members in the Behavior Options category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FixedRowHeaders")]
        [System.ComponentModel.Category("Behavior Options")]
        public bool FixedRowHeaders {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.FixedRowHeadersProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The flag goes to SetValue as given. This class ties FixedRowHeaders to no other
                // property.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FixedRowHeadersProperty, value);
            }
        }
        /// <summary>
        /// Source form of FixedRowHeaders, keyed by FixedRowHeadersProperty like the typed member
        /// above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FixedRowHeaders")]
        [System.ComponentModel.Category("Behavior Options")]
        public System.Windows.Markup.MarkupExtension FixedRowHeaders_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FixedRowHeadersProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FixedRowHeadersProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FocusedCell as System.Drawing.Point, a struct with int X and Y. This
        /// is not WPF's double-based System.Windows.Point, and C# has no implicit conversion
        /// between the two, so a System.Windows.Point must be converted by hand. For example, new
        /// System.Drawing.Point(2, 5) is stored with X = 2 and Y = 5, and
        /// default(System.Drawing.Point) is (0, 0).
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FocusedCell")]
        [System.ComponentModel.Category("Layout")]
        public System.Drawing.Point FocusedCell {
            get {
                // Point is a value type, so the getter returns a copy of the struct. Changing X or
                // Y on the returned value does not change the stored property; assign a new Point
                // through the setter instead.
                return GetValue<System.Drawing.Point>(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FocusedCell, in the Layout category with its typed partner.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FocusedCell")]
        public System.Windows.Markup.MarkupExtension FocusedCell_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FocusedCellBorderTemplate as a ControlTemplate. Like
        /// FieldListTemplate, it takes a ControlTemplate rather than a DataTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FocusedCellBorderTemplate")]
        [System.ComponentModel.Category("Templates")]
        public System.Windows.Controls.ControlTemplate FocusedCellBorderTemplate {
            get {
                return GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellBorderTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The template reference is forwarded without inspection, so null passes through.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellBorderTemplateProperty, value);
            }
        }
        /// <summary>
        /// Source form of FocusedCellBorderTemplate, written through SetSource under
        /// FocusedCellBorderTemplateProperty.
        /// </summary>
        [System.ComponentModel.Category("Templates")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FocusedCellBorderTemplate")]
        public System.Windows.Markup.MarkupExtension FocusedCellBorderTemplate_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellBorderTemplateProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FocusedCellBorderTemplateProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FormatConditionDialogServiceTemplate as a DataTemplate. This pair is
        /// the only one here in the Conditional Formatting category.
        /// </summary>
        [System.ComponentModel.Category("Conditional Formatting")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionDialogServiceTemplate")]
        public System.Windows.DataTemplate FormatConditionDialogServiceTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionDialogServiceTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionDialogServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FormatConditionDialogServiceTemplate, sharing its key and
        /// category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionDialogServiceTemplate")]
        [System.ComponentModel.Category("Conditional Formatting")]
        public System.Windows.Markup.MarkupExtension FormatConditionDialogServiceTemplate_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionDialogServiceTemplateProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionDialogServiceTemplateProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FormatConditionGeneratorTemplate as a DataTemplate. Although related
        /// by name to the dialog template above, this pair is in the Appearance category, so a
        /// designer groups the two apart.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionGeneratorTemplate")]
        public System.Windows.DataTemplate FormatConditionGeneratorTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// Source form of FormatConditionGeneratorTemplate under
        /// FormatConditionGeneratorTemplateProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionGeneratorTemplate")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension FormatConditionGeneratorTemplate_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// DataTemplateSelector partner of FormatConditionGeneratorTemplate, kept under its own
        /// key. Setting it here does not clear or change the template entry.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionGeneratorTemplateSelector")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Controls.DataTemplateSelector FormatConditionGeneratorTemplateSelector {
            get {
                // The type argument is DataTemplateSelector, so a subclass instance is returned
                // through the base type and needs a cast for its own members.
                return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of FormatConditionGeneratorTemplateSelector, in Appearance like
        /// its partner.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionGeneratorTemplateSelector")]
        [System.ComponentModel.Category("Appearance")]
        public System.Windows.Markup.MarkupExtension FormatConditionGeneratorTemplateSelector_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionGeneratorTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for FormatConditionsSource as non-generic IEnumerable, in Appearance
        /// rather than Data, unlike FieldsSource and GroupsSource. Any sequence or null is
        /// forwarded as given.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionsSource")]
        public System.Collections.IEnumerable FormatConditionsSource {
            get {
                return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionsSourceProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionsSourceProperty, value);
            }
        }
        /// <summary>
        /// Source form of FormatConditionsSource. A binding supplied here takes the place of a
        /// fixed collection instance.
        /// </summary>
        [System.ComponentModel.Category("Appearance")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "FormatConditionsSource")]
        public System.Windows.Markup.MarkupExtension FormatConditionsSource_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionsSourceProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.FormatConditionsSourceProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for GroupDataCaseSensitive, one of the two typed members in Data
        /// Options along with FilterByVisibleFieldsOnly.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupDataCaseSensitive")]
        [System.ComponentModel.Category("Data Options")]
        public bool GroupDataCaseSensitive {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupDataCaseSensitiveProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The bool is forwarded unchanged; no other property is read or set here.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupDataCaseSensitiveProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of GroupDataCaseSensitive, keyed by
        /// GroupDataCaseSensitiveProperty.
        /// </summary>
        [System.ComponentModel.Category("Data Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupDataCaseSensitive")]
        public System.Windows.Markup.MarkupExtension GroupDataCaseSensitive_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupDataCaseSensitiveProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupDataCaseSensitiveProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for GroupFieldsInFieldList. This pair is the only one in the View
        /// Options category.
        /// </summary>
        [System.ComponentModel.Category("View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupFieldsInFieldList")]
        public bool GroupFieldsInFieldList {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFieldsInFieldListProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFieldsInFieldListProperty, value);
            }
        }
        /// <summary>
        /// Source form of GroupFieldsInFieldList, sharing its key, description name and category.
        /// </summary>
        [System.ComponentModel.Category("View Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupFieldsInFieldList")]
        public System.Windows.Markup.MarkupExtension GroupFieldsInFieldList_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFieldsInFieldListProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFieldsInFieldListProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for GroupFilterMode, an enum from the PivotGrid namespace, in the only
        /// Filter Popup Options pair. The setter does not call Enum.IsDefined, so an integer cast
        /// to GroupFilterMode that matches no declared member still reaches SetValue.
        /// </summary>
        [System.ComponentModel.Category("Filter Popup Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupFilterMode")]
        public DevExpress.Xpf.PivotGrid.GroupFilterMode GroupFilterMode {
            get {
                // T is the enum type itself, so the getter returns a GroupFilterMode value and
                // never null.
                return GetValue<DevExpress.Xpf.PivotGrid.GroupFilterMode>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFilterModeProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFilterModeProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of GroupFilterMode. It lets a resource or binding choose the enum
        /// value.
        /// </summary>
        [System.ComponentModel.Category("Filter Popup Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupFilterMode")]
        public System.Windows.Markup.MarkupExtension GroupFilterMode_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFilterModeProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupFilterModeProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for GroupGeneratorStyle as a Style. It, GroupGeneratorTemplate,
        /// GroupGeneratorTemplateSelector and GroupsSource form four pairs that all sit in the Data
        /// category.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorStyle")]
        public System.Windows.Style GroupGeneratorStyle {
            get {
                return GetValue<System.Windows.Style>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorStyleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorStyleProperty, value);
            }
        }
        /// <summary>
        /// Source form of GroupGeneratorStyle under GroupGeneratorStyleProperty.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorStyle")]
        public System.Windows.Markup.MarkupExtension GroupGeneratorStyle_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorStyleProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorStyleProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for GroupGeneratorTemplate as a DataTemplate. Its key is separate from
        /// the style and selector keys, so setting one leaves the others as they were.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorTemplate")]
        public System.Windows.DataTemplate GroupGeneratorTemplate {
            get {
                return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of GroupGeneratorTemplate.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorTemplate")]
        public System.Windows.Markup.MarkupExtension GroupGeneratorTemplate_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateProperty, value);
            }
        }
        /// <summary>
        /// DataTemplateSelector partner of GroupGeneratorTemplate. As with the other template and
        /// selector pairs, this class sets no precedence between them.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector GroupGeneratorTemplateSelector {
            get {
                return GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateSelectorProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Source form of GroupGeneratorTemplateSelector, written through SetSource under
        /// GroupGeneratorTemplateSelectorProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupGeneratorTemplateSelector")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension GroupGeneratorTemplateSelector_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateSelectorProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupGeneratorTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for GroupsSource as non-generic IEnumerable. As with FieldsSource, the
        /// item type is open and null is a legal value for the setter.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupsSource")]
        public System.Collections.IEnumerable GroupsSource {
            get {
                return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupsSourceProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The collection reference goes straight to SetValue; nothing here enumerates it
                // or checks for duplicates.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupsSourceProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of GroupsSource, which lets a binding supply the collection.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "GroupsSource")]
        public System.Windows.Markup.MarkupExtension GroupsSource_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupsSourceProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.GroupsSourceProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsCellMenuEnabled. It is one of six Is…MenuEnabled flags in the
        /// Menu Options category, and each is stored under its own key, so this class links none of
        /// them to another.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsCellMenuEnabled")]
        public bool IsCellMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsCellMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsCellMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Source form of IsCellMenuEnabled under IsCellMenuEnabledProperty.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsCellMenuEnabled")]
        public System.Windows.Markup.MarkupExtension IsCellMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsCellMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsCellMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsErrorPanelVisible. Despite its visibility-style name, it sits
        /// in Data rather than Layout, where IsFieldListVisible and IsPrefilterVisible are.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsErrorPanelVisible")]
        [System.ComponentModel.Category("Data")]
        public bool IsErrorPanelVisible {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsErrorPanelVisibleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsErrorPanelVisibleProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of IsErrorPanelVisible, also in Data.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsErrorPanelVisible")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension IsErrorPanelVisible_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsErrorPanelVisibleProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsErrorPanelVisibleProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsFieldListMenuEnabled in Menu Options. It is independent of
        /// IsFieldListVisible below; each has its own key.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldListMenuEnabled")]
        public bool IsFieldListMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Source form of IsFieldListMenuEnabled.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldListMenuEnabled")]
        public System.Windows.Markup.MarkupExtension IsFieldListMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsFieldListVisible in Layout. It is a plain bool, not a
        /// Visibility value, so only true or false can be stored through this accessor.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldListVisible")]
        public bool IsFieldListVisible {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListVisibleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListVisibleProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of IsFieldListVisible, keyed by IsFieldListVisibleProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldListVisible")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension IsFieldListVisible_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListVisibleProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldListVisibleProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsFieldValueMenuEnabled, another independent Menu Options flag.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldValueMenuEnabled")]
        [System.ComponentModel.Category("Menu Options")]
        public bool IsFieldValueMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldValueMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldValueMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Source form of IsFieldValueMenuEnabled.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFieldValueMenuEnabled")]
        public System.Windows.Markup.MarkupExtension IsFieldValueMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldValueMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFieldValueMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsFilterPopupMenuEnabled. It is in Menu Options, not Filter
        /// Popup Options where GroupFilterMode sits.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFilterPopupMenuEnabled")]
        [System.ComponentModel.Category("Menu Options")]
        public bool IsFilterPopupMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFilterPopupMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFilterPopupMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of IsFilterPopupMenuEnabled.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsFilterPopupMenuEnabled")]
        public System.Windows.Markup.MarkupExtension IsFilterPopupMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFilterPopupMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsFilterPopupMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsHeaderAreaMenuEnabled. It is a separate key from
        /// IsHeaderMenuEnabled below, so the two flags can differ.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsHeaderAreaMenuEnabled")]
        public bool IsHeaderAreaMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderAreaMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderAreaMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Source form of IsHeaderAreaMenuEnabled.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsHeaderAreaMenuEnabled")]
        [System.ComponentModel.Category("Menu Options")]
        public System.Windows.Markup.MarkupExtension IsHeaderAreaMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderAreaMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderAreaMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsHeaderMenuEnabled, the last of the Menu Options flags here.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsHeaderMenuEnabled")]
        public bool IsHeaderMenuEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderMenuEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of IsHeaderMenuEnabled under IsHeaderMenuEnabledProperty.
        /// </summary>
        [System.ComponentModel.Category("Menu Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsHeaderMenuEnabled")]
        public System.Windows.Markup.MarkupExtension IsHeaderMenuEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderMenuEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsHeaderMenuEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsPrefilterEnabled in Data. IsPrefilterVisible below uses a
        /// different key and category (Layout), so setting one through this class leaves the other
        /// untouched.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsPrefilterEnabled")]
        public bool IsPrefilterEnabled {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterEnabledProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterEnabledProperty, value);
            }
        }
        /// <summary>
        /// Source form of IsPrefilterEnabled.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsPrefilterEnabled")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension IsPrefilterEnabled_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterEnabledProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterEnabledProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for IsPrefilterVisible in Layout, kept apart from
        /// IsPrefilterEnabled.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsPrefilterVisible")]
        [System.ComponentModel.Category("Layout")]
        public bool IsPrefilterVisible {
            get {
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterVisibleProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterVisibleProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of IsPrefilterVisible.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "IsPrefilterVisible")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension IsPrefilterVisible_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterVisibleProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.IsPrefilterVisibleProperty, value);
            }
        }
        /// <summary>
        /// Typed accessor for LoadingPanelDelay as an int, in Behavior Options. The setter accepts
        /// any int, including zero and negative numbers, and does no range check of its own.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "LoadingPanelDelay")]
        [System.ComponentModel.Category("Behavior Options")]
        public int LoadingPanelDelay {
            get {
                // T is int, so the getter always returns a whole number and cannot return null.
                return GetValue<int>(DevExpress.Xpf.PivotGrid.PivotGridControl.LoadingPanelDelayProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.LoadingPanelDelayProperty, value);
            }
        }
        /// <summary>
        /// Source form of LoadingPanelDelay. It lets a resource or binding supply the delay instead
        /// of a literal.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "LoadingPanelDelay")]
        [System.ComponentModel.Category("Behavior Options")]
        public System.Windows.Markup.MarkupExtension LoadingPanelDelay_Source {
            get {
                return GetSource_(DevExpress.Xpf.PivotGrid.PivotGridControl.LoadingPanelDelayProperty);
            }
            set {
                SetSource(DevExpress.Xpf.PivotGrid.PivotGridControl.LoadingPanelDelayProperty, value);
            }
        }
        /// <summary>
        /// Typed bool accessor for MergeColumnFieldValues. It is the only member in the Print
        /// Options category, and like the other typed accessors it reads with the PivotGridControl
        /// owner type and writes straight through SetValue.
        /// </summary>
        [System.ComponentModel.Category("Print Options")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.PivotGrid.PivotGridControl), "MergeColumnFieldValues")]
        public bool MergeColumnFieldValues {
            get {
                // This getter passes the same owner type as every other typed accessor in the
                // class, typeof(PivotGridControl).
                return GetValue<bool>(DevExpress.Xpf.PivotGrid.PivotGridControl.MergeColumnFieldValuesProperty, typeof(DevExpress.Xpf.PivotGrid.PivotGridControl));
            }
            set {
                // The flag is forwarded unchanged. As elsewhere, this class does no validation or
                // coercion before SetValue.
                SetValue(DevExpress.Xpf.PivotGrid.PivotGridControl.MergeColumnFieldValuesProperty, value);
            }
        }
    }
}
