/*
 * Gives styles a typed way to set calculator edit settings. Each value property reads through the
 * inherited GetValue<T> and writes through SetValue, keyed by a CalcEditSettings
 * dependency-property field. Each _Source twin stores a markup extension for the same field
 * through GetSource_ and SetSource. The popup-related members are inherited from
 * PopupBaseEditSettingsStyle.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    public class CalcEditSettingsStyle : PopupBaseEditSettingsStyle {
        /// <summary>
        /// Overrides the parent's PopupBaseEditSettings target with CalcEditSettings, and a further
        /// subclass could override it again.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "IsPopupAutoWidth")]
        public bool IsPopupAutoWidth {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty, typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "IsPopupAutoWidth")]
        public System.Windows.Markup.MarkupExtension IsPopupAutoWidth_Source {
            // Holds a MarkupExtension rather than a bool, such as a binding or resource lookup,
            // under the same IsPopupAutoWidthProperty key that the plain value uses.
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.CalcEditSettings.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "Precision")]
        public int Precision {
            // Precision is an int, and the owner type passed with the field matches the type named
            // in the description attribute.
            get { return this.GetValue<int>(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty, typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings)); }
            set { SetValue(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.Settings.CalcEditSettings), "Precision")]
        public System.Windows.Markup.MarkupExtension Precision_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty); }
            set { SetSource(DevExpress.Xpf.Editors.Settings.CalcEditSettings.PrecisionProperty, value); }
        }
    }
}
