/*
 * Supplies typed style and trigger classes for four query builder diagram controls: a column item,
 * a connector, the diagram control itself and a table container. Each style derives from the
 * matching diagram style class and changes only the target type reported by GetTargetType, so it
 * inherits every styled property of its base. The diagram control style also adds the View
 * property in typed and MarkupExtension form. Three of the trigger extensions add nothing to their
 * diagram bases, and the fourth adds View.
 */
using System;
using DevExpress.DataAccess.Native.Editors;
using DevExpress.DataAccess.Sql;
using DevExpress.Utils.Commands;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Core.Commands;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Native.TypedStyles;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.DataAccess.Native.Localization;
using DevExpress.Xpf.DataAccess.QueryBuilder;
using DevExpress.Xpf.DataAccess.Sql;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.Diagram.Native;
using DevExpress.Xpf.Diagram.TypedStyles;
using DevExpress.Xpf.Layout.Core;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.PropertyGrid.Native;
using DevExpress.Xpf.PropertyGrid.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.DataAccess.QueryBuilder.TypedStyles;
using DevExpress.XtraCharts;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles{
    /// <summary>
    /// Differs from DiagramContentItemStyle only in its target type, so all inherited setters apply
    /// to QueryBuilderColumnDiagramItem.
    /// </summary>
    public class QueryBuilderColumnDiagramItemStyle : DiagramContentItemStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderColumnDiagramItem); }
    }
    /// <summary>
    /// Empty subclass that gives the column item its own trigger extension type while reusing the
    /// inherited properties unchanged.
    /// </summary>
    public class QueryBuilderColumnDiagramItemTriggerExtension :  DiagramContentItemTriggerExtension {
    }
    /// <summary>
    /// Retargets DiagramConnectorStyle at QueryBuilderDiagramConnector without adding properties;
    /// the trigger extension below is likewise empty.
    /// </summary>
    public class QueryBuilderDiagramConnectorStyle : DiagramConnectorStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderDiagramConnector); }
    }
    public class QueryBuilderDiagramConnectorTriggerExtension :  DiagramConnectorTriggerExtension {
    }
    /// <summary>
    /// Adds the query builder's View on top of everything DiagramControlStyle already maps.
    /// </summary>
    public class QueryBuilderDiagramControlStyle : DiagramControlStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderDiagramControl); }

        /// <summary>
        /// Typed as DiagramQueryBuilderView, so an assignment from code must pass that view type;
        /// the getter reads it with QueryBuilderDiagramControl as the owner.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderDiagramControl), nameof(QueryBuilderDiagramControl.View))]
        public DiagramQueryBuilderView View {
            get { return GetValue<DiagramQueryBuilderView>(QueryBuilderDiagramControl.ViewProperty, typeof(QueryBuilderDiagramControl)); }
            set { SetValue(QueryBuilderDiagramControl.ViewProperty, value); }
        }
        /// <summary>
        /// Uses the same ViewProperty key as View, for a view supplied through a markup extension.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderDiagramControl), nameof(QueryBuilderDiagramControl.View))]
        public MarkupExtension View_Source {
            get { return GetSource_(QueryBuilderDiagramControl.ViewProperty); }
            set { SetSource(QueryBuilderDiagramControl.ViewProperty, value); }
        }
    }
    /// <summary>
    /// Inherits the diagram control trigger properties and adds View in typed form only.
    /// </summary>
    public class QueryBuilderDiagramControlTriggerExtension : DiagramControlTriggerExtension {
        [DXTypedStyleDescription(typeof(QueryBuilderDiagramControl), nameof(QueryBuilderDiagramControl.View))]
        public DiagramQueryBuilderView View {
            get { return GetValue<DiagramQueryBuilderView>(QueryBuilderDiagramControl.ViewProperty, typeof(QueryBuilderDiagramControl)); }
            set { SetValue(QueryBuilderDiagramControl.ViewProperty, value); }
        }
    }
    /// <summary>
    /// Retargets DiagramContainerStyle at QueryBuilderTableDiagramContainer; the trigger extension
    /// below is likewise empty.
    /// </summary>
    public class QueryBuilderTableDiagramContainerStyle : DiagramContainerStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderTableDiagramContainer); }
    }
    public class QueryBuilderTableDiagramContainerTriggerExtension :  DiagramContainerTriggerExtension {
    }
}
