/*
 * Empty trigger extension over the actual-property-provider trigger; it adds and overrides
 * nothing.
 */
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class CheckEditPropertyProviderTriggerExtension : ActualPropertyProviderTriggerExtension { 
	}
}
