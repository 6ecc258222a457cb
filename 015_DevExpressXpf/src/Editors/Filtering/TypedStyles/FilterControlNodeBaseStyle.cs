/*
 * ControlStyle subclass targeting FilterControlNodeBase; the clause and group node styles here
 * derive from it.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlNodeBaseStyle : ControlStyle {
        protected override Type GetTargetType() {
            return typeof(FilterControlNodeBase);
        }
    }
}
