/*
 * Empty DX trigger extension that inherits every framework-content-element trigger property and
 * serves as the base of the chart counterpart.
 */
using System.Windows;

namespace DevExpress.Xpf.Core.TypedStyles {
    public class DXFrameworkContentElementTriggerExtension : System.Windows.TypedStyles.FrameworkContentElementTriggerExtension {
    }
}
