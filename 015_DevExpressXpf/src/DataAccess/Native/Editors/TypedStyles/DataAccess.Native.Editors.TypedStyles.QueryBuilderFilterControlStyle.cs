/*
 * Maps the EditValue dependency property of QueryBuilderFilterControl, typed as FiltersView, for
 * styles and triggers. The style offers it both as a direct FiltersView value and as a markup
 * extension through EditValue_Source, while the trigger extension offers only the direct form.
 * Every access goes through the inherited helpers with EditValueProperty as the key.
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
    /// Style whose GetTargetType names QueryBuilderFilterControl, the owner of the
    /// EditValueProperty used below.
    /// </summary>
    public class QueryBuilderFilterControlStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderFilterControl); }

        /// <summary>
        /// Read with the owner type passed alongside the key and written with the key alone; code
        /// cannot assign a value that is not a FiltersView.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderFilterControl), nameof(QueryBuilderFilterControl.EditValue))]
        public FiltersView EditValue {
            get { return GetValue<FiltersView>(QueryBuilderFilterControl.EditValueProperty, typeof(QueryBuilderFilterControl)); }
            set { SetValue(QueryBuilderFilterControl.EditValueProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of EditValue; both members address the same dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderFilterControl), nameof(QueryBuilderFilterControl.EditValue))]
        public MarkupExtension EditValue_Source {
            get { return GetSource_(QueryBuilderFilterControl.EditValueProperty); }
            set { SetSource(QueryBuilderFilterControl.EditValueProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart that carries only the typed EditValue.
    /// </summary>
    public class QueryBuilderFilterControlTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(QueryBuilderFilterControl), nameof(QueryBuilderFilterControl.EditValue))]
        public FiltersView EditValue {
            get { return GetValue<FiltersView>(QueryBuilderFilterControl.EditValueProperty, typeof(QueryBuilderFilterControl)); }
            set { SetValue(QueryBuilderFilterControl.EditValueProperty, value); }
        }
    }
}
