/*
 * Maps the query builder view controls for typed styles and triggers. QueryBuilderViewBaseStyle
 * and its trigger extension expose the QueryBuilderViewModel property, and the diagram and legacy
 * view styles inherit that member and change only the target type. The diagram view trigger
 * extension also adds the Connectors and Items collections, which the diagram view style does not
 * map. The legacy trigger extension adds nothing.
 */
using System;
using System.Collections.ObjectModel;
using DevExpress.Data.Filtering;
using DevExpress.DataAccess.Native.Sql.QueryBuilder;
using DevExpress.DataAccess.Native.Wizard.Services;
using DevExpress.DataAccess.Sql;
using DevExpress.Xpf.DataAccess.DataSourceWizard;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Native;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.DataAccess.Native.Localization;
using DevExpress.Xpf.DataAccess.Native.QueryBuilder;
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

namespace DevExpress.Xpf.DataAccess.QueryBuilder.TypedStyles{
    /// <summary>
    /// Base style whose QueryBuilderViewModel members are reused by the derived styles, which
    /// override only GetTargetType.
    /// </summary>
    public class QueryBuilderViewBaseStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderViewBase); }

        /// <summary>
        /// Keyed by QueryBuilderViewModelProperty with QueryBuilderViewBase as the owner, so
        /// derived styles read it the same way.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderViewBase), nameof(QueryBuilderViewBase.QueryBuilderViewModel))]
        public QueryBuilderViewModel QueryBuilderViewModel {
            get { return GetValue<QueryBuilderViewModel>(QueryBuilderViewBase.QueryBuilderViewModelProperty, typeof(QueryBuilderViewBase)); }
            set { SetValue(QueryBuilderViewBase.QueryBuilderViewModelProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of QueryBuilderViewModel, using the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderViewBase), nameof(QueryBuilderViewBase.QueryBuilderViewModel))]
        public MarkupExtension QueryBuilderViewModel_Source {
            get { return GetSource_(QueryBuilderViewBase.QueryBuilderViewModelProperty); }
            set { SetSource(QueryBuilderViewBase.QueryBuilderViewModelProperty, value); }
        }
    }
    /// <summary>
    /// Base trigger extension whose typed QueryBuilderViewModel member is inherited by both derived
    /// trigger extensions.
    /// </summary>
    public class QueryBuilderViewBaseTriggerExtension : ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(QueryBuilderViewBase), nameof(QueryBuilderViewBase.QueryBuilderViewModel))]
        public QueryBuilderViewModel QueryBuilderViewModel {
            get { return GetValue<QueryBuilderViewModel>(QueryBuilderViewBase.QueryBuilderViewModelProperty, typeof(QueryBuilderViewBase)); }
            set { SetValue(QueryBuilderViewBase.QueryBuilderViewModelProperty, value); }
        }
    }
    /// <summary>
    /// Retargets the base style at DiagramQueryBuilderView; the Connectors and Items members exist
    /// only on the trigger side.
    /// </summary>
    public class DiagramQueryBuilderViewStyle : QueryBuilderViewBaseStyle {
        protected override Type GetTargetType() { return typeof(DiagramQueryBuilderView); }
    }
    /// <summary>
    /// Adds two collection properties of the diagram view to the inherited QueryBuilderViewModel
    /// member.
    /// </summary>
    public class DiagramQueryBuilderViewTriggerExtension : QueryBuilderViewBaseTriggerExtension {
        /// <summary>
        /// Typed as an ObservableCollection of QueryBuilderColumnsConnector; the owner passed here
        /// is DiagramQueryBuilderView, not the base view.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramQueryBuilderView), nameof(DiagramQueryBuilderView.Connectors))]
        public ObservableCollection<QueryBuilderColumnsConnector> Connectors {
            get { return GetValue<ObservableCollection<QueryBuilderColumnsConnector>>(DiagramQueryBuilderView.ConnectorsProperty, typeof(DiagramQueryBuilderView)); }
            set { SetValue(DiagramQueryBuilderView.ConnectorsProperty, value); }
        }
        /// <summary>
        /// Collection of QueryBuilderTable keyed by ItemsProperty, also with
        /// DiagramQueryBuilderView as the owner.
        /// </summary>
        [DXTypedStyleDescription(typeof(DiagramQueryBuilderView), nameof(DiagramQueryBuilderView.Items))]
        public ObservableCollection<QueryBuilderTable> Items {
            get { return GetValue<ObservableCollection<QueryBuilderTable>>(DiagramQueryBuilderView.ItemsProperty, typeof(DiagramQueryBuilderView)); }
            set { SetValue(DiagramQueryBuilderView.ItemsProperty, value); }
        }
    }
    /// <summary>
    /// Retargets the base style at LegacyQueryBuilderView with nothing added.
    /// </summary>
    public class LegacyQueryBuilderViewStyle : QueryBuilderViewBaseStyle {
        protected override Type GetTargetType() { return typeof(LegacyQueryBuilderView); }
    }
    /// <summary>
    /// Empty subclass that reuses only the inherited QueryBuilderViewModel member.
    /// </summary>
    public class LegacyQueryBuilderViewTriggerExtension : QueryBuilderViewBaseTriggerExtension {
    }
}
