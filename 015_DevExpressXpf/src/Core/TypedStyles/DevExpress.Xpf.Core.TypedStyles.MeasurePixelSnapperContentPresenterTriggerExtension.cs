/*
 * Empty trigger extension for MeasurePixelSnapperContentPresenter, hidden from designers by
 * Browsable(false).
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.ComponentModel;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;

    [Browsable(false)]
    public class MeasurePixelSnapperContentPresenterTriggerExtension : ContentPresenterTriggerExtension {
    }
}
