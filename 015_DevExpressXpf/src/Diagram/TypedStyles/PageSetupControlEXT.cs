/*
 * Typed style and trigger extension for the diagram's page setup control. The style inherits
 * everything from UserControlStyle and only overrides GetTargetType to return PageSetupControl.
 * The trigger extension adds nothing to UserControlTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Interactivity;
#pragma warning disable 612,618
#pragma warning disable 1591

using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region PageSetupControlStyle
    public class PageSetupControlStyle : UserControlStyle {
		protected override Type GetTargetType() { return typeof(PageSetupControl); }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.TypedStyles {
    #region PageSetupControlTriggerExtension
    public class PageSetupControlTriggerExtension : UserControlTriggerExtension {
    }
    #endregion
}
