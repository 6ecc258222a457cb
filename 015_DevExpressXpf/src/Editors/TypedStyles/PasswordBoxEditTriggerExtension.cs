/*
 * Trigger counterpart of PasswordBoxEditStyle, with typed accessors only. Each reads with
 * GetValue<T> and PasswordBoxEdit as owner type and writes with SetValue. Besides the four
 * properties it shares with the style class, it adds PasswordStrength. It does not expose the
 * CustomPasswordStrength event.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    
    
    public class PasswordBoxEditTriggerExtension : TextEditBaseTriggerExtension {
        
        /// <summary>
        /// DataTemplate accessor keyed by CapsLockWarningToolTipTemplateProperty, the same key the
        /// style class uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "CapsLockWarningToolTipTemplate")]
        public DataTemplate CapsLockWarningToolTipTemplate {
            get {
                return this.GetValue<DataTemplate>(PasswordBoxEdit.CapsLockWarningToolTipTemplateProperty, typeof(PasswordBoxEdit));
            }
            set {
                SetValue(PasswordBoxEdit.CapsLockWarningToolTipTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// String accessor for PasswordProperty, forwarded without checks.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "Password")]
        public string Password {
            get {
                return this.GetValue<string>(PasswordBoxEdit.PasswordProperty, typeof(PasswordBoxEdit));
            }
            set {
                SetValue(PasswordBoxEdit.PasswordProperty, value);
            }
        }
        
        /// <summary>
        /// Char accessor keyed by the editor's PasswordCharProperty, not the settings one.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "PasswordChar")]
        public char PasswordChar {
            get {
                return this.GetValue<char>(PasswordBoxEdit.PasswordCharProperty, typeof(PasswordBoxEdit));
            }
            set {
                SetValue(PasswordBoxEdit.PasswordCharProperty, value);
            }
        }
        
        /// <summary>
        /// Bool accessor for ShowCapsLockWarningToolTipProperty. Being a value type, it is never
        /// null.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "ShowCapsLockWarningToolTip")]
        public bool ShowCapsLockWarningToolTip {
            get {
                return this.GetValue<bool>(PasswordBoxEdit.ShowCapsLockWarningToolTipProperty, typeof(PasswordBoxEdit));
            }
            set {
                SetValue(PasswordBoxEdit.ShowCapsLockWarningToolTipProperty, value);
            }
        }
        
        /// <summary>
        /// Appears only on the trigger side. It is read with GetValue&lt;PasswordStrength&gt; and
        /// written with SetValue under PasswordStrengthProperty, and the style class has no member
        /// for this key.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "PasswordStrength")]
        public PasswordStrength PasswordStrength {
            get {
                return this.GetValue<PasswordStrength>(PasswordBoxEdit.PasswordStrengthProperty, typeof(PasswordBoxEdit));
            }
            set {
                SetValue(PasswordBoxEdit.PasswordStrengthProperty, value);
            }
        }
    }
}
