/*
 * Lets the Title of a WizardTitle be set through a typed style, either as a string or through a
 * markup extension, and lets the trigger extension refer to Title as a plain string. Both classes
 * keep no state and route every access through the inherited value helpers, keyed by
 * WizardTitle.TitleProperty.
 */
using System;
using DevExpress.DataAccess.Native.Wizard.Services;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.DataAccess.Native.Localization;
using DevExpress.Xpf.DataAccess.Sql;
using DevExpress.Xpf.Diagram.TypedStyles;
using DevExpress.Xpf.PropertyGrid.Native;
using DevExpress.Xpf.PropertyGrid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.DataAccess.QueryBuilder.TypedStyles;

namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Native.TypedStyles{
    /// <summary>
    /// Style for WizardTitle, the type that GetTargetType returns; both of its members must use
    /// TitleProperty.
    /// </summary>
    public class WizardTitleStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(WizardTitle); }

        [DXTypedStyleDescription(typeof(WizardTitle), nameof(WizardTitle.Title))]
        public string Title {
            get { return GetValue<string>(WizardTitle.TitleProperty, typeof(WizardTitle)); }
            set { SetValue(WizardTitle.TitleProperty, value); }
        }
        /// <summary>
        /// Markup-extension twin of Title; setting it lets the title come from a binding or a
        /// resource rather than a literal string.
        /// </summary>
        [DXTypedStyleDescription(typeof(WizardTitle), nameof(WizardTitle.Title))]
        public MarkupExtension Title_Source {
            get { return GetSource_(WizardTitle.TitleProperty); }
            set { SetSource(WizardTitle.TitleProperty, value); }
        }
    }
    /// <summary>
    /// Exposes Title to triggers in typed form only, with no markup-extension variant.
    /// </summary>
    public class WizardTitleTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(WizardTitle), nameof(WizardTitle.Title))]
        public string Title {
            get { return GetValue<string>(WizardTitle.TitleProperty, typeof(WizardTitle)); }
            set { SetValue(WizardTitle.TitleProperty, value); }
        }
    }
}
