/*
 * Typed style for the PasswordBoxEdit editor itself, built on TextEditBaseStyle. Four editor
 * properties each get a typed accessor plus a MarkupExtension _Source twin, all keyed by
 * PasswordBoxEdit dependency properties. Typed getters call GetValue<T> with PasswordBoxEdit as
 * owner type, setters call SetValue, and each twin uses GetSource_ and SetSource. The
 * CustomPasswordStrength routed event is exposed as a C# event whose add and remove forward to
 * AddHandler and RemoveHandler with the event key.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    
    
    public class PasswordBoxEditStyle : TextEditBaseStyle {
        
        /// <summary>
        /// Targets the editor class, unlike PasswordBoxEditSettingsStyle, which targets its
        /// settings object. For that reason PasswordChar below uses
        /// PasswordBoxEdit.PasswordCharProperty, a different key from the settings one.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(PasswordBoxEdit);
        }
        
        /// <summary>
        /// DataTemplate accessor for the caps lock warning tooltip, forwarded to SetValue without
        /// checks.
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
        /// MarkupExtension twin for CapsLockWarningToolTipTemplateProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "CapsLockWarningToolTipTemplate")]
        public MarkupExtension CapsLockWarningToolTipTemplate_Source {
            get {
                return GetSource_(PasswordBoxEdit.CapsLockWarningToolTipTemplateProperty);
            }
            set {
                SetSource(PasswordBoxEdit.CapsLockWarningToolTipTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// String accessor keyed by PasswordBoxEdit.PasswordProperty. Null or empty values are
        /// passed through as given.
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
        /// Lets the Password property be supplied as a MarkupExtension, such as a Binding, through
        /// SetSource.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "Password")]
        public MarkupExtension Password_Source {
            get {
                return GetSource_(PasswordBoxEdit.PasswordProperty);
            }
            set {
                SetSource(PasswordBoxEdit.PasswordProperty, value);
            }
        }
        
        /// <summary>
        /// Char accessor. It is a value type, so the getter never returns null.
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
        /// MarkupExtension twin for the editor's PasswordCharProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "PasswordChar")]
        public MarkupExtension PasswordChar_Source {
            get {
                return GetSource_(PasswordBoxEdit.PasswordCharProperty);
            }
            set {
                SetSource(PasswordBoxEdit.PasswordCharProperty, value);
            }
        }
        
        /// <summary>
        /// Bool accessor for ShowCapsLockWarningToolTipProperty, read with GetValue&lt;bool&gt;.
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
        /// MarkupExtension twin for ShowCapsLockWarningToolTipProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "ShowCapsLockWarningToolTip")]
        public MarkupExtension ShowCapsLockWarningToolTip_Source {
            get {
                return GetSource_(PasswordBoxEdit.ShowCapsLockWarningToolTipProperty);
            }
            set {
                SetSource(PasswordBoxEdit.ShowCapsLockWarningToolTipProperty, value);
            }
        }
        
        /// <summary>
        /// The event has no backing field of its own. Handlers are attached under the routed event
        /// key CustomPasswordStrengthEvent, not stored on this object.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordBoxEdit), "CustomPasswordStrength")]
        public event CustomPasswordStrengthEventHandler CustomPasswordStrength {
            // Forwards the subscribing delegate, together with the event key, to AddHandler.
            add {
                AddHandler(PasswordBoxEdit.CustomPasswordStrengthEvent, value);
            }
            // Forwards the delegate to RemoveHandler with the same key that add used.
            remove {
                RemoveHandler(PasswordBoxEdit.CustomPasswordStrengthEvent, value);
            }
        }
    }
}
