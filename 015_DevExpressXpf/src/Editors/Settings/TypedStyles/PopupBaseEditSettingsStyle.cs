/*
 * Typed style layer for popup editor settings, built on ButtonEditSettingsStyle. Every value
 * property wraps one PopupBaseEditSettings dependency-property field. Its getter calls the
 * inherited GetValue<T> with that field and the owner type, and its setter calls SetValue with the
 * field. Every value property has a _Source twin that passes a MarkupExtension to GetSource_ and
 * SetSource under the same field, so a value and its source share one key. The description
 * attribute repeats the owner type and the property name as a string, and the Category attribute
 * groups each member for designers.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    public class PopupBaseEditSettingsStyle : ButtonEditSettingsStyle {
        /// <summary>
        /// Returns PopupBaseEditSettings as the target. CalcEditSettingsStyle and
        /// PopupBrushEditSettingsBaseStyle override this again for their own settings types.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings);
        }
        /// <summary>
        /// Category and the description attribute appear in varying order across members, and C#
        /// gives attribute order no meaning.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "IsSharedPopupSize")]
        public bool IsSharedPopupSize {
            // Reads the flag through GetValue<bool> with PopupBaseEditSettings as the owner type.
            // The same field-and-type pairing appears in every getter of this class.
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty, value); }
        }
        /// <summary>
        /// Stores a markup extension for IsSharedPopupSize under the same field, so a value set
        /// through one member and a source set through the other both target one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "IsSharedPopupSize")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension IsSharedPopupSize_Source {
            // GetSource_ hands back the stored MarkupExtension, not a resolved bool.
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty, value); }
        }
        /// <summary>
        /// Typed as ControlTemplate, so the getter asks GetValue for that reference type, and a
        /// null template goes to SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupBottomAreaTemplate")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Controls.ControlTemplate PopupBottomAreaTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty, value); }
        }
        /// <summary>
        /// Lets PopupBottomAreaTemplate come from a markup extension, for example a resource
        /// lookup, instead of an inline template.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupBottomAreaTemplate")]
        public System.Windows.Markup.MarkupExtension PopupBottomAreaTemplate_Source {
            // GetSource_ and SetSource are keyed by the dependency-property field, not by the
            // property name string in the attribute.
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty, value); }
        }
        /// <summary>
        /// The top and bottom area templates are filed under Behavior, but this template is filed
        /// under a separate Appearance category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupContentTemplate")]
        [System.ComponentModel.Category("Appearance ")]
        public System.Windows.Controls.ControlTemplate PopupContentTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty, value); }
        }
        /// <summary>
        /// Source twin for PopupContentTemplate, sharing PopupContentTemplateProperty as its key.
        /// </summary>
        [System.ComponentModel.Category("Appearance ")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupContentTemplate")]
        public System.Windows.Markup.MarkupExtension PopupContentTemplate_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty, value); }
        }
        /// <summary>
        /// Typed as Nullable&lt;PopupFooterButtons&gt;, so a style can store null as well as an
        /// enum value. GetValue is asked for the nullable type, not the bare enum.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupFooterButtons")]
        public System.Nullable<DevExpress.Xpf.Editors.PopupFooterButtons> PopupFooterButtons {
            get { return this.GetValue<System.Nullable<DevExpress.Xpf.Editors.PopupFooterButtons>>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty, value); }
        }
        /// <summary>
        /// A markup extension set here fills PopupFooterButtonsProperty in place of a literal enum
        /// value.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupFooterButtons")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension PopupFooterButtons_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty, value); }
        }
        /// <summary>
        /// PopupHeight and the other size members are plain doubles. The class does no range
        /// checks, so any double, including NaN or a negative, reaches SetValue as it is.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupHeight")]
        public double PopupHeight {
            // The owner type argument names PopupBaseEditSettings even when this member is reached
            // through a subclass such as CalcEditSettingsStyle.
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            // SetValue receives only the field, and the owner type is passed on reads alone.
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty, value); }
        }
        /// <summary>
        /// Source twin for PopupHeight, keyed by PopupHeightProperty.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupHeight")]
        public System.Windows.Markup.MarkupExtension PopupHeight_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty, value); }
        }
        /// <summary>
        /// No check here ties PopupMaxHeight to PopupMinHeight or PopupHeight, and each is written
        /// to its own field independently.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxHeight")]
        [System.ComponentModel.Category("Layout")]
        public double PopupMaxHeight {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty, value); }
        }
        /// <summary>
        /// A markup extension for the maximum height, stored under PopupMaxHeightProperty just like
        /// the plain value.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxHeight")]
        public System.Windows.Markup.MarkupExtension PopupMaxHeight_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty, value); }
        }
        /// <summary>
        /// PopupMaxWidth follows the same pattern as the height limits and is keyed by
        /// PopupMaxWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxWidth")]
        [System.ComponentModel.Category("Layout")]
        public double PopupMaxWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxWidth")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension PopupMaxWidth_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty, value); }
        }
        /// <summary>
        /// For example, setting PopupMinHeight to 200 and PopupMaxHeight to 100 is accepted by both
        /// setters alike, since neither reads the other.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinHeight")]
        public double PopupMinHeight {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinHeight")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension PopupMinHeight_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty, value); }
        }
        /// <summary>
        /// Width counterpart of PopupMinHeight, stored in PopupMinWidthProperty.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinWidth")]
        public double PopupMinWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty, value); }
        }
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinWidth")]
        public System.Windows.Markup.MarkupExtension PopupMinWidth_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty, value); }
        }
        /// <summary>
        /// PopupTopAreaTemplate mirrors PopupBottomAreaTemplate and differs only in the field it
        /// reads and writes.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupTopAreaTemplate")]
        public System.Windows.Controls.ControlTemplate PopupTopAreaTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty, value); }
        }
        /// <summary>
        /// Source twin for the top area template.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupTopAreaTemplate")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension PopupTopAreaTemplate_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty, value); }
        }
        /// <summary>
        /// PopupWidth is grouped with the other sizes under Layout, and its getter passes the same
        /// owner type as the rest.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupWidth")]
        [System.ComponentModel.Category("Layout")]
        public double PopupWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty, value); }
        }
        /// <summary>
        /// Markup extension for PopupWidth, under PopupWidthProperty.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupWidth")]
        public System.Windows.Markup.MarkupExtension PopupWidth_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty, value); }
        }
        /// <summary>
        /// Can hold true, false or null, and both accessors use bool?, so null passes through this
        /// class without any conversion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "ShowSizeGrip")]
        [System.ComponentModel.Category("Behavior")]
        public System.Nullable<bool> ShowSizeGrip {
            get { return this.GetValue<System.Nullable<bool>>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty, value); }
        }
        /// <summary>
        /// Like the other source twins, this one forwards the extension to SetSource without
        /// inspecting it.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "ShowSizeGrip")]
        public System.Windows.Markup.MarkupExtension ShowSizeGrip_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty, value); }
        }
    }
}
