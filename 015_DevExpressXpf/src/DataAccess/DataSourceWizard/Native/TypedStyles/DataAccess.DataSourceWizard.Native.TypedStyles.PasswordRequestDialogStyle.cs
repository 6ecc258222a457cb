/*
 * Gives typed, code-side access to two dependency properties of PasswordRequestDialog for styles
 * and triggers: EditValue and OpenFileDialogServiceTemplate. PasswordRequestDialogStyle maps each
 * of them twice, once as a plain typed property and once as a MarkupExtension-valued twin ending
 * in _Source. PasswordRequestDialogTriggerExtension maps the same two properties in typed form
 * only. Neither class stores state; every read and write goes through the inherited GetValue,
 * SetValue, GetSource_ and SetSource helpers, keyed by the dialog's static dependency property
 * fields.
 */
using System;
using DevExpress.DataAccess.Native.Wizard.Services;
using DevExpress.Xpf.DataAccess.DataSourceWizard;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Native;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.DataAccess.Native.Localization;
using DevExpress.Xpf.DataAccess.Native.Sql.QueryBuilder;
using DevExpress.Xpf.DataAccess.QueryBuilder;
using DevExpress.Xpf.DataAccess.Sql;
using DevExpress.Xpf.Diagram.TypedStyles;
using DevExpress.Xpf.PropertyGrid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.DataAccess.DataSourceWizard.Native.TypedStyles{
    /// <summary>
    /// Style whose target control type is reported by GetTargetType; every property pair below must
    /// name dependency properties owned by that same type.
    /// </summary>
    public class PasswordRequestDialogStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(PasswordRequestDialog); }

        /// <summary>
        /// The getter passes both the dependency property and the owner type, while the setter
        /// passes only the property. Because the member is typed as PasswordRequestViewModel, code
        /// that assigns it must supply that type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.EditValue))]
        public PasswordRequestViewModel EditValue {
            get { return GetValue<PasswordRequestViewModel>(PasswordRequestDialog.EditValueProperty, typeof(PasswordRequestDialog)); }
            set { SetValue(PasswordRequestDialog.EditValueProperty, value); }
        }
        /// <summary>
        /// Shares EditValueProperty with the typed EditValue above, so a markup extension such as a
        /// binding can supply the value instead of a fixed object. The attribute uses nameof, so
        /// renaming the dialog property breaks the build rather than leaving a stale string.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.EditValue))]
        public MarkupExtension EditValue_Source {
            get { return GetSource_(PasswordRequestDialog.EditValueProperty); }
            set { SetSource(PasswordRequestDialog.EditValueProperty, value); }
        }
        /// <summary>
        /// Holds the DataTemplate for the dialog's OpenFileDialogServiceTemplate property and is
        /// read and written the same way as EditValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.OpenFileDialogServiceTemplate))]
        public DataTemplate OpenFileDialogServiceTemplate {
            get { return GetValue<DataTemplate>(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty, typeof(PasswordRequestDialog)); }
            set { SetValue(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty, value); }
        }
        /// <summary>
        /// Markup-extension counterpart keyed to the same OpenFileDialogServiceTemplateProperty;
        /// changing the field here without also changing it in the typed member would make the pair
        /// address two different settings.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.OpenFileDialogServiceTemplate))]
        public MarkupExtension OpenFileDialogServiceTemplate_Source {
            get { return GetSource_(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty); }
            set { SetSource(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side mirror of the style, using the same dependency property keys but offering no
    /// _Source variants, so values given through this class are direct objects of the declared
    /// types.
    /// </summary>
    public class PasswordRequestDialogTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.EditValue))]
        public PasswordRequestViewModel EditValue {
            get { return GetValue<PasswordRequestViewModel>(PasswordRequestDialog.EditValueProperty, typeof(PasswordRequestDialog)); }
            set { SetValue(PasswordRequestDialog.EditValueProperty, value); }
        }
        /// <summary>
        /// Uses the same key and owner type as the style's OpenFileDialogServiceTemplate, so both
        /// classes resolve to one dialog property.
        /// </summary>
        [DXTypedStyleDescription(typeof(PasswordRequestDialog), nameof(PasswordRequestDialog.OpenFileDialogServiceTemplate))]
        public DataTemplate OpenFileDialogServiceTemplate {
            get { return GetValue<DataTemplate>(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty, typeof(PasswordRequestDialog)); }
            set { SetValue(PasswordRequestDialog.OpenFileDialogServiceTemplateProperty, value); }
        }
    }
}
