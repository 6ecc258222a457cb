/*
 * Exposes the AccessKeyPressed routed event of WPF's AccessKeyManager as an ordinary CLR event on
 * a typed style. Subscribing with += passes the delegate to the base class's AddHandler, and -=
 * passes it to RemoveHandler; the class keeps no delegate field of its own.
 */
using System.Windows;
using System.Windows.Input;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
namespace System.Windows.Input.TypedStyles {
    public class AccessKeyManagerStyle :  DevExpress.Xpf.TypedStyles.TypedStyleBase {
        [Description("Occurs when the access key is pressed.")]
        public event AccessKeyPressedEventHandler AccessKeyPressed {
            add {
                AddHandler(AccessKeyManager.AccessKeyPressedEvent, value);
            }
            remove {
                RemoveHandler(AccessKeyManager.AccessKeyPressedEvent, value);
            }
        }
    }
}
