/*
 * Style for MeasurePixelSnapperContentPresenter built on ContentPresenterStyle. It only overrides
 * the reported target type and is hidden from designers by Browsable(false).
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.ComponentModel;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.TypedStyles;

    [Browsable(false)]
    public class MeasurePixelSnapperContentPresenterStyle : ContentPresenterStyle {
        protected override System.Type GetTargetType() {
            return typeof(MeasurePixelSnapperContentPresenter);
        }
    }
}
