/*
 * Maps the EditValue of QueryParameterEditor, a QueryParameter, for typed styles and triggers. The
 * style exposes it directly and through the MarkupExtension-valued EditValue_Source, both keyed by
 * EditValueProperty, while the trigger extension exposes the direct form only. All storage is left
 * to the inherited helpers.
 */
using System;
using DevExpress.DataAccess.Native.Wizard.Services;
using DevExpress.DataAccess.Sql;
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
    /// Style that targets QueryParameterEditor through GetTargetType.
    /// </summary>
    public class QueryParameterEditorStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(QueryParameterEditor); }

        /// <summary>
        /// Typed as QueryParameter; the getter also passes the editor type as the owner.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryParameterEditor), nameof(QueryParameterEditor.EditValue))]
        public QueryParameter EditValue {
            get { return GetValue<QueryParameter>(QueryParameterEditor.EditValueProperty, typeof(QueryParameterEditor)); }
            set { SetValue(QueryParameterEditor.EditValueProperty, value); }
        }
        /// <summary>
        /// Uses the same EditValueProperty key as the typed member, for a value given by a markup
        /// extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryParameterEditor), nameof(QueryParameterEditor.EditValue))]
        public MarkupExtension EditValue_Source {
            get { return GetSource_(QueryParameterEditor.EditValueProperty); }
            set { SetSource(QueryParameterEditor.EditValueProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart that carries only the typed EditValue.
    /// </summary>
    public class QueryParameterEditorTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(QueryParameterEditor), nameof(QueryParameterEditor.EditValue))]
        public QueryParameter EditValue {
            get { return GetValue<QueryParameter>(QueryParameterEditor.EditValueProperty, typeof(QueryParameterEditor)); }
            set { SetValue(QueryParameterEditor.EditValueProperty, value); }
        }
    }
}
