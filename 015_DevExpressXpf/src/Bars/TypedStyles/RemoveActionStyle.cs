/*
 * Style for RemoveAction: it inherits every CollectionAction member and changes only the target
 * type.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Runtime.CompilerServices;
using System.Windows;

namespace DevExpress.Xpf.Bars.TypedStyles {
    public class RemoveActionStyle : CollectionActionStyle {
        protected override Type GetTargetType() { return typeof(RemoveAction); }
    }
}
