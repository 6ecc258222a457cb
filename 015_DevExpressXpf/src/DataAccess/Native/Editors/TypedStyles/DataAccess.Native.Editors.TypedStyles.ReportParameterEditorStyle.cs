/*
 * Provides typed style and trigger classes for two report parameter editors, ReportParameterEditor
 * and ReportParameterEditor2, both holding an IParameter. The first exposes it as EditValue and
 * the second as Parameter. Each style offers the value directly and through a
 * MarkupExtension-valued _Source member, and each trigger extension offers the direct form only.
 * Keys and owner types are specific to each editor, so members must not be moved between the two
 * pairs of classes.
 */
using System;
using DevExpress.Data;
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
using DevExpress.Xpf.Diagram.Native;
using DevExpress.Xpf.Diagram.TypedStyles;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Xpf.Office;
using DevExpress.Xpf.PropertyGrid.TypedStyles;
using DevExpress.Xpf.RichEdit;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles{
    /// <summary>
    /// Style for ReportParameterEditor, whose IParameter sits under EditValueProperty.
    /// </summary>
    public class ReportParameterEditorStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(ReportParameterEditor); }

        /// <summary>
        /// Typed as the IParameter interface, so any implementation of it is accepted.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportParameterEditor), nameof(ReportParameterEditor.EditValue))]
        public IParameter EditValue {
            get { return GetValue<IParameter>(ReportParameterEditor.EditValueProperty, typeof(ReportParameterEditor)); }
            set { SetValue(ReportParameterEditor.EditValueProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of EditValue, using the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportParameterEditor), nameof(ReportParameterEditor.EditValue))]
        public MarkupExtension EditValue_Source {
            get { return GetSource_(ReportParameterEditor.EditValueProperty); }
            set { SetSource(ReportParameterEditor.EditValueProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for ReportParameterEditor that carries only the typed EditValue.
    /// </summary>
    public class ReportParameterEditorTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(ReportParameterEditor), nameof(ReportParameterEditor.EditValue))]
        public IParameter EditValue {
            get { return GetValue<IParameter>(ReportParameterEditor.EditValueProperty, typeof(ReportParameterEditor)); }
            set { SetValue(ReportParameterEditor.EditValueProperty, value); }
        }
    }
    /// <summary>
    /// Style for ReportParameterEditor2; the same IParameter type is mapped here under
    /// ParameterProperty, not EditValueProperty.
    /// </summary>
    public class ReportParameterEditor2Style : ControlStyle {
        protected override Type GetTargetType() { return typeof(ReportParameterEditor2); }

        /// <summary>
        /// Read with ReportParameterEditor2 as the owner; using the first editor's key here would
        /// address a property of a different control.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportParameterEditor2), nameof(ReportParameterEditor2.Parameter))]
        public IParameter Parameter {
            get { return GetValue<IParameter>(ReportParameterEditor2.ParameterProperty, typeof(ReportParameterEditor2)); }
            set { SetValue(ReportParameterEditor2.ParameterProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of Parameter, using ParameterProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportParameterEditor2), nameof(ReportParameterEditor2.Parameter))]
        public MarkupExtension Parameter_Source {
            get { return GetSource_(ReportParameterEditor2.ParameterProperty); }
            set { SetSource(ReportParameterEditor2.ParameterProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for ReportParameterEditor2 that carries only the typed Parameter.
    /// </summary>
    public class ReportParameterEditor2TriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(ReportParameterEditor2), nameof(ReportParameterEditor2.Parameter))]
        public IParameter Parameter {
            get { return GetValue<IParameter>(ReportParameterEditor2.ParameterProperty, typeof(ReportParameterEditor2)); }
            set { SetValue(ReportParameterEditor2.ParameterProperty, value); }
        }
    }
}
