/*
 * Typed style for PasswordBoxEditSettings with two properties, MaxLength and PasswordChar. Each is
 * exposed as a typed member and as a MarkupExtension _Source twin over the same dependency
 * property key. The typed members read through GetValue<T> with PasswordBoxEditSettings as owner
 * type and write through SetValue. Unlike the list box style, these members carry no Category
 * attributes.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System;
    using System.Windows;
    using System.Windows.Markup;
    
    
    public class PasswordBoxEditSettingsStyle : BaseEditSettingsStyle {
        
        /// <summary>
        /// Targets the settings type, so the keys used below come from PasswordBoxEditSettings
        /// rather than from the editor control.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(PasswordBoxEditSettings);
        }
        
        /// <summary>
        /// MaxLength is an int sent to SetValue without a range check in this wrapper, so zero or
        /// negative values are not rejected here.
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
        /// MarkupExtension twin for MaxLengthProperty, read with GetSource_ and written with
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEditSettings), "MaxLength")]
        public MarkupExtension MaxLength_Source {
            get {
                return GetSource_(PasswordBoxEditSettings.MaxLengthProperty);
            }
            set {
                SetSource(PasswordBoxEditSettings.MaxLengthProperty, value);
            }
        }
        
        /// <summary>
        /// A single char. Because the generic argument is a value type, the getter cannot return
        /// null.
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
        
        /// <summary>
        /// MarkupExtension twin for PasswordCharProperty over the same settings key.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEditSettings), "PasswordChar")]
        public MarkupExtension PasswordChar_Source {
            get {
                return GetSource_(PasswordBoxEditSettings.PasswordCharProperty);
            }
            set {
                SetSource(PasswordBoxEditSettings.PasswordCharProperty, value);
            }
        }
    }
}
