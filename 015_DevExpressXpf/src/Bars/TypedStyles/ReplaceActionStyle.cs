/*
 * Targets ReplaceAction by overriding GetTargetType in a style derived from InsertActionStyle,
 * otherwise inheriting what that style provides. The paired trigger extension derives from
 * InsertActionTriggerExtension and only declares a parameterless constructor.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Bars.TypedStyles {
    public class ReplaceActionStyle : InsertActionStyle {
        protected override Type GetTargetType( ) {
            return typeof(ReplaceAction);
        }
    }
    public class ReplaceActionTriggerExtension : InsertActionTriggerExtension {
        public ReplaceActionTriggerExtension() { }
    }
}
