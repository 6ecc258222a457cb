/*
 * Style for ThemesPopup built on PopupStyle. It overrides only the reported target type and adds
 * no members.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.Primitives.TypedStyles;

    public class ThemesPopupStyle : PopupStyle {
        protected override System.Type GetTargetType() {
            return typeof(ThemesPopup);
        }
    }
}
