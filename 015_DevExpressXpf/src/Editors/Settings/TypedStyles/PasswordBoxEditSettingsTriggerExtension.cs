/*
 * Trigger-side counterpart of PasswordBoxEditSettingsStyle. It gives typed MaxLength and
 * PasswordChar accessors over the same PasswordBoxEditSettings keys, with no _Source twins and no
 * target type override.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System.Windows;
    using System.Windows.Markup;
    
    
    public class PasswordBoxEditSettingsTriggerExtension : BaseEditSettingsTriggerExtension {
        
        /// <summary>
        /// Int accessor, read with GetValue&lt;int&gt; and written with SetValue, with no range
        /// check here.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEditSettings), "MaxLength")]
        public int MaxLength {
            get {
                return this.GetValue<int>(PasswordBoxEditSettings.MaxLengthProperty, typeof(PasswordBoxEditSettings));
            }
            set {
                SetValue(PasswordBoxEditSettings.MaxLengthProperty, value);
            }
        }
        
        /// <summary>
        /// Char accessor that shares its key with the PasswordChar member of the settings style.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEditSettings), "PasswordChar")]
        public char PasswordChar {
            get {
                return this.GetValue<char>(PasswordBoxEditSettings.PasswordCharProperty, typeof(PasswordBoxEditSettings));
            }
            set {
                SetValue(PasswordBoxEditSettings.PasswordCharProperty, value);
            }
        }
    }
}
