/*
 * Extends the controller style chain with BarManagerLinksHolderController and, beneath it,
 * BarManagerMenuController. Each style only overrides GetTargetType, and each trigger extension
 * only declares a parameterless constructor. Neither adds property wrappers.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    #region BarManagerLinksHolderController
    public class BarManagerLinksHolderControllerStyle : BarManagerControllerStyle {
        protected override Type GetTargetType() {
            return typeof(BarManagerLinksHolderController);
        }
    }

    public class BarManagerLinksHolderControllerTriggerExtension : BarManagerControllerTriggerExtension {
        public BarManagerLinksHolderControllerTriggerExtension() 
        { }
    }
    #endregion
    #region BarManagerMenuController
    /// <summary>
    /// Derives from the links-holder style, so it inherits its chain up to
    /// BarManagerControllerBaseStyle and changes only the target type.
    /// </summary>
    public class BarManagerMenuControllerStyle : BarManagerLinksHolderControllerStyle {
        protected override Type GetTargetType() {
            return typeof(BarManagerMenuController);
        }
    }

    public class BarManagerMenuControllerTriggerExtension : BarManagerLinksHolderControllerTriggerExtension {
        public BarManagerMenuControllerTriggerExtension() 
        { }
    }
    #endregion
}
