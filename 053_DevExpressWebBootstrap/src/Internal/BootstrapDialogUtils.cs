/*
 * Extension helpers: one builds a layout element collection already bound to its settings, and the
 * other sets all five column spans in one call.
 */
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
    public static class BootstrapDialogUtils {
        public static TLayoutElementCollection CreateLayoutElementCollection<TLayoutElementCollection>(this BootstrapDialogLayoutSettings settings) where TLayoutElementCollection : IBootstrapDialogLayoutElementCollection, new() {
            TLayoutElementCollection collection = new TLayoutElementCollection();
            collection.SetSettings(settings);
            return collection;
        }
        /// <summary>
        /// Example: SetColSpan(6) gives 6 on Xl, Lg and Md and the full 12 on Sm and Xs, so
        /// elements take the whole row on small screens.
        /// </summary>
        public static void SetColSpan(this BootstrapDialogLayoutElement el, int commonScreen, int smallScreen = 12) {
            el.ColSpanXl = commonScreen;
            el.ColSpanLg = commonScreen;
            el.ColSpanMd = commonScreen;
            el.ColSpanSm = smallScreen;
            el.ColSpanXs = smallScreen;
        }
    }
}
