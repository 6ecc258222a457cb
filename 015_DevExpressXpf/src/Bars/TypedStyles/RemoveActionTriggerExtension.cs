/*
 * Declares a trigger extension for removal that inherits everything from
 * CollectionActionTriggerExtension and adds only a public parameterless constructor.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.TypedStyles;
using System.Xaml;

namespace DevExpress.Xpf.Bars.TypedStyles {
    public class RemoveActionTriggerExtension : CollectionActionTriggerExtension {
        public RemoveActionTriggerExtension() { }
    }
}
