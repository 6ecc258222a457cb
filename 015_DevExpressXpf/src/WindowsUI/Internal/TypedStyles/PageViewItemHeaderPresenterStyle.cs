/*
 * Style type whose target type is PageViewItemHeaderPresenter; every settable property comes from
 * veContentControlStyle.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class PageViewItemHeaderPresenterStyle : veContentControlStyle {
        protected override Type GetTargetType() {
            return typeof(PageViewItemHeaderPresenter);
        }
    }
}
