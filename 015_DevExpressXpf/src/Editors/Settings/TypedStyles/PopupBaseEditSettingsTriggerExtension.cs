/*
 * Exposes the popup settings values for trigger use, deriving from
 * ButtonEditSettingsTriggerExtension. Each property forwards to the inherited GetValue<T> and
 * SetValue with a PopupBaseEditSettings field, as PopupBaseEditSettingsStyle does. None of them
 * has a _Source twin, so a trigger here takes plain values only. The same twelve value properties
 * appear, with matching types, categories and description attributes.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    /// <summary>
    /// Inherits the button-edit trigger members and adds only popup values.
    /// </summary>
    public class PopupBaseEditSettingsTriggerExtension : ButtonEditSettingsTriggerExtension {
        /// <summary>
        /// A value written by a trigger goes to IsSharedPopupSizeProperty, the same field the style
        /// class uses, so both act on one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "IsSharedPopupSize")]
        [System.ComponentModel.Category("Behavior")]
        public bool IsSharedPopupSize {
            // The owner type here is PopupBaseEditSettings, matching the attribute above.
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.IsSharedPopupSizeProperty, value); }
        }
        /// <summary>
        /// Accepts a ControlTemplate instance, and null is forwarded to SetValue unchanged.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupBottomAreaTemplate")]
        public System.Windows.Controls.ControlTemplate PopupBottomAreaTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupBottomAreaTemplateProperty, value); }
        }
        /// <summary>
        /// Filed under the Appearance category, as in the style class.
        /// </summary>
        [System.ComponentModel.Category("Appearance ")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupContentTemplate")]
        public System.Windows.Controls.ControlTemplate PopupContentTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupContentTemplateProperty, value); }
        }
        /// <summary>
        /// A nullable enum, so a trigger can set null as well as a PopupFooterButtons value.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupFooterButtons")]
        public System.Nullable<DevExpress.Xpf.Editors.PopupFooterButtons> PopupFooterButtons {
            get { return this.GetValue<System.Nullable<DevExpress.Xpf.Editors.PopupFooterButtons>>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupFooterButtonsProperty, value); }
        }
        /// <summary>
        /// Height and width members store raw doubles with no check. For example, a PopupHeight of
        /// 0 or -1 reaches SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupHeight")]
        [System.ComponentModel.Category("Layout")]
        public double PopupHeight {
            // For example, a trigger setting PopupHeight to 300 calls SetValue with
            // PopupHeightProperty and the double 300.
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupHeightProperty, value); }
        }
        /// <summary>
        /// PopupMaxHeight is written independently of PopupMinHeight and PopupHeight.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxHeight")]
        public double PopupMaxHeight {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxHeightProperty, value); }
        }
        /// <summary>
        /// Maximum width, stored under PopupMaxWidthProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMaxWidth")]
        [System.ComponentModel.Category("Layout")]
        public double PopupMaxWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMaxWidthProperty, value); }
        }
        /// <summary>
        /// Minimum height, which the class does not compare with the maximum.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinHeight")]
        [System.ComponentModel.Category("Layout")]
        public double PopupMinHeight {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinHeightProperty, value); }
        }
        /// <summary>
        /// Minimum width, keyed by PopupMinWidthProperty.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupMinWidth")]
        public double PopupMinWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupMinWidthProperty, value); }
        }
        /// <summary>
        /// Top area template, the counterpart of PopupBottomAreaTemplate.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupTopAreaTemplate")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Controls.ControlTemplate PopupTopAreaTemplate {
            get { return this.GetValue<System.Windows.Controls.ControlTemplate>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupTopAreaTemplateProperty, value); }
        }
        /// <summary>
        /// Popup width, whose owner type and field come from PopupBaseEditSettings like every
        /// member here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "PopupWidth")]
        [System.ComponentModel.Category("Layout")]
        public double PopupWidth {
            get { return this.GetValue<double>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.PopupWidthProperty, value); }
        }
        /// <summary>
        /// A bool? value, so true, false and null all pass through without conversion.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings), "ShowSizeGrip")]
        [System.ComponentModel.Category("Behavior")]
        public System.Nullable<bool> ShowSizeGrip {
            // The getter asks GetValue for Nullable<bool>, so reads and writes use the same type.
            get { return this.GetValue<System.Nullable<bool>>(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty, typeof(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.PopupBaseEditSettings.ShowSizeGripProperty, value); }
        }
    }
}
