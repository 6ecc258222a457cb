/*
 * Lets a style target BarManagerActionContainer: the style overrides GetTargetType to return that
 * type and adds no property wrappers, and the trigger extension only declares a public
 * parameterless constructor.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Utils;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    public class BarManagerActionContainerStyle : FrameworkElementStyle {
        protected override Type GetTargetType() {
            return typeof(BarManagerActionContainer);
        }
    }
    public class BarManagerActionContainerTriggerExtension : FrameworkElementTriggerExtension {
        public BarManagerActionContainerTriggerExtension() 
        { }
    }
}
