/*
 * Describes the settings of ODataInstantFeedbackDataSource as strongly typed properties on a style
 * object, so each setting is assigned by its CLR type instead of by naming a dependency property.
 * Every plain property reads through GetValue, passing the ODataInstantFeedbackDataSource
 * dependency property and the owner type, and writes through SetValue with the same property. Its
 * _Source twin routes a MarkupExtension for that same property through GetSource_ and SetSource.
 * The two events forward handler subscriptions to AddHandler and RemoveHandler, keyed by the data
 * source's event identifiers, and GetTargetType ties the style to ODataInstantFeedbackDataSource.
 */
using System;

namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
    /// <summary>
    /// Inherits the members of ListSourceDataSourceBaseStyle and adds only the properties and
    /// events declared on ODataInstantFeedbackDataSource, each keyed by one of that type's static
    /// field identifiers.
    /// </summary>
    public class ODataInstantFeedbackDataSourceStyle : DevExpress.Xpf.Core.DataSources.TypedStyles.ListSourceDataSourceBaseStyle {
        /// <summary>
        /// Names ODataInstantFeedbackDataSource as the target type, the same type passed as owner
        /// to every GetValue call in this class.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ODataInstantFeedbackDataSource); }
        /// <summary>
        /// Carries the DXTypedStyleDescription key AreSourceRowsThreadSafe, the same key as its
        /// _Source twin, and the Category attribute lists it under Data in a property grid.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
        public bool AreSourceRowsThreadSafe { get { return GetValue<bool>(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
        /// <summary>
        /// Source form of AreSourceRowsThreadSafe: it holds a MarkupExtension, such as a binding or
        /// a resource reference, for the same dependency property, so the value form and this form
        /// both target one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension AreSourceRowsThreadSafe_Source { get { return GetSource_(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty); } set { SetSource(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
        /// <summary>
        /// Typed as object, so this style accepts any context instance and imposes no narrower type
        /// of its own.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DataServiceContext")]
        public object DataServiceContext { get { return GetValue<object>(ODataInstantFeedbackDataSource.DataServiceContextProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.DataServiceContextProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DataServiceContext")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension DataServiceContext_Source { get { return GetSource_(ODataInstantFeedbackDataSource.DataServiceContextProperty); } set { SetSource(ODataInstantFeedbackDataSource.DataServiceContextProperty, value); } }
        /// <summary>
        /// DefaultSorting, FixedFilter and KeyExpression are plain strings; the style only hands
        /// the text to SetValue and does no parsing of its own.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DefaultSorting")]
        [System.ComponentModel.Category("Data")]
        public string DefaultSorting { get { return GetValue<string>(ODataInstantFeedbackDataSource.DefaultSortingProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.DefaultSortingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DefaultSorting")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(ODataInstantFeedbackDataSource.DefaultSortingProperty); } set { SetSource(ODataInstantFeedbackDataSource.DefaultSortingProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "FixedFilter")]
        [System.ComponentModel.Category("Data")]
        public string FixedFilter { get { return GetValue<string>(ODataInstantFeedbackDataSource.FixedFilterProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.FixedFilterProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "FixedFilter")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension FixedFilter_Source { get { return GetSource_(ODataInstantFeedbackDataSource.FixedFilterProperty); } set { SetSource(ODataInstantFeedbackDataSource.FixedFilterProperty, value); } }
        /// <summary>
        /// KeyExpression and KeyExpressions are separate dependency properties, so setting one here
        /// does not set the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpression")]
        [System.ComponentModel.Category("Data")]
        public string KeyExpression { get { return GetValue<string>(ODataInstantFeedbackDataSource.KeyExpressionProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.KeyExpressionProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpression")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(ODataInstantFeedbackDataSource.KeyExpressionProperty); } set { SetSource(ODataInstantFeedbackDataSource.KeyExpressionProperty, value); } }
        /// <summary>
        /// Browsable(false) hides this from property grids and EditorBrowsable(Never) hides it from
        /// IntelliSense, yet it can still be set from code or XAML.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpressions")]
        [System.ComponentModel.Browsable(false)]
        public string KeyExpressions { get { return GetValue<string>(ODataInstantFeedbackDataSource.KeyExpressionsProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.KeyExpressionsProperty, value); } }
        /// <summary>
        /// Carries the same hiding attributes as KeyExpressions, so the source form stays out of
        /// editors as well.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpressions")]
        [System.ComponentModel.Category("Data")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension KeyExpressions_Source { get { return GetSource_(ODataInstantFeedbackDataSource.KeyExpressionsProperty); } set { SetSource(ODataInstantFeedbackDataSource.KeyExpressionsProperty, value); } }
        /// <summary>
        /// Typed as the non-generic IQueryable, so a query over any element type can be assigned.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "Query")]
        [System.ComponentModel.Category("Data")]
        public System.Linq.IQueryable Query { get { return GetValue<System.Linq.IQueryable>(ODataInstantFeedbackDataSource.QueryProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.QueryProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "Query")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension Query_Source { get { return GetSource_(ODataInstantFeedbackDataSource.QueryProperty); } set { SetSource(ODataInstantFeedbackDataSource.QueryProperty, value); } }
        /// <summary>
        /// Typed as Uri; when it is set from XAML, the Uri type converter turns the string into a
        /// Uri before SetValue runs.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "ServiceRoot")]
        public Uri ServiceRoot { get { return GetValue<Uri>(ODataInstantFeedbackDataSource.ServiceRootProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.ServiceRootProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "ServiceRoot")]
        [System.ComponentModel.Category("Data")]
        public System.Windows.Markup.MarkupExtension ServiceRoot_Source { get { return GetSource_(ODataInstantFeedbackDataSource.ServiceRootProperty); } set { SetSource(ODataInstantFeedbackDataSource.ServiceRootProperty, value); } }
        /// <summary>
        /// Events have no _Source twin; add and remove pass the handler to AddHandler and
        /// RemoveHandler with DismissSourceEvent, and this class keeps no handler field.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DismissSource")]
        public event GetODataSourceEventHandler DismissSource { add { AddHandler(ODataInstantFeedbackDataSource.DismissSourceEvent, value); } remove { RemoveHandler(ODataInstantFeedbackDataSource.DismissSourceEvent, value); } }
        /// <summary>
        /// Uses the same GetODataSourceEventHandler delegate type as DismissSource but registers
        /// handlers under the separate GetSourceEvent identifier.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "GetSource")]
        public event GetODataSourceEventHandler GetSource { add { AddHandler(ODataInstantFeedbackDataSource.GetSourceEvent, value); } remove { RemoveHandler(ODataInstantFeedbackDataSource.GetSourceEvent, value); } }
    }
}
