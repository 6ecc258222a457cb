/*
 * Lets a typed style configure an ODataServerModeDataSource's connection, element type, query,
 * key, sorting and filter settings and attach handlers to two of its routed events. Every property
 * comes in a pair: the typed form reads through GetValue with the dependency property key and
 * owner type and writes through SetValue, while the _Source form routes a MarkupExtension through
 * GetSource_ and SetSource for the same key. Events are wired with AddHandler and RemoveHandler
 * against the data source's routed event fields, with no state kept in this class.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.TypedStyles;
using System.Windows.TypedStyles;
using DevExpress.Data.WcfLinq;
using DevExpress.Xpf.Core.DataSources.TypedStyles;
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Derives from the list-source data source base style, so the shared data source properties
	/// are inherited rather than declared here.
	/// </summary>
	public class ODataServerModeDataSourceStyle : ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Ties the style to ODataServerModeDataSource, whose dependency properties and routed
		/// events every member below refers to.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ODataServerModeDataSource);
		}
		/// <summary>
		/// Typed as object, so the style accepts any context instance without a compile-time check.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DataServiceContext")]
		[Category("Data")]
		public object DataServiceContext { get { return GetValue<object>(ODataServerModeDataSource.DataServiceContextProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.DataServiceContextProperty, value); } }
		/// <summary>
		/// Same DataServiceContextProperty key as above; this form takes a markup extension for the
		/// value instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DataServiceContext")]
		[Category("Data")]
		public MarkupExtension DataServiceContext_Source { get { return GetSource_(ODataServerModeDataSource.DataServiceContextProperty); } set { SetSource(ODataServerModeDataSource.DataServiceContextProperty, value); } }
		/// <summary>
		/// Sorting is held as a single string, not a list of sort descriptors.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(ODataServerModeDataSource.DefaultSortingProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public MarkupExtension DefaultSorting_Source { get { return GetSource_(ODataServerModeDataSource.DefaultSortingProperty); } set { SetSource(ODataServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// Holds a System.Type rather than a name; the server mode trigger extension exposes it
		/// too, while the instant feedback trigger extension has none.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ElementType")]
		[Category("Data")]
		public Type ElementType { get { return GetValue<Type>(ODataServerModeDataSource.ElementTypeProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ElementType")]
		[Category("Data")]
		public MarkupExtension ElementType_Source { get { return GetSource_(ODataServerModeDataSource.ElementTypeProperty); } set { SetSource(ODataServerModeDataSource.ElementTypeProperty, value); } }
		/// <summary>
		/// Plain string filter whose type and dependency property match the trigger extension's
		/// FixedFilter, so style and trigger address one property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "FixedFilter")]
		[Category("Data")]
		public string FixedFilter { get { return GetValue<string>(ODataServerModeDataSource.FixedFilterProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.FixedFilterProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "FixedFilter")]
		[Category("Data")]
		public MarkupExtension FixedFilter_Source { get { return GetSource_(ODataServerModeDataSource.FixedFilterProperty); } set { SetSource(ODataServerModeDataSource.FixedFilterProperty, value); } }
		/// <summary>
		/// Singular key expression, kept visible in the designer, unlike the plural form below.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(ODataServerModeDataSource.KeyExpressionProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public MarkupExtension KeyExpression_Source { get { return GetSource_(ODataServerModeDataSource.KeyExpressionProperty); } set { SetSource(ODataServerModeDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Hidden from IntelliSense and the property grid, yet still a full style property with its
		/// own dependency property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpressions")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Data")]
		public string KeyExpressions { get { return GetValue<string>(ODataServerModeDataSource.KeyExpressionsProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.KeyExpressionsProperty, value); } }
		/// <summary>
		/// Carries the same hiding attributes as its value form, so both halves of the
		/// KeyExpressions pair stay out of view.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpressions")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Data")]
		public MarkupExtension KeyExpressions_Source { get { return GetSource_(ODataServerModeDataSource.KeyExpressionsProperty); } set { SetSource(ODataServerModeDataSource.KeyExpressionsProperty, value); } }
		/// <summary>
		/// Takes an IQueryable query object instead of a string.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "Query")]
		[Category("Data")]
		public IQueryable Query { get { return GetValue<IQueryable>(ODataServerModeDataSource.QueryProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.QueryProperty, value); } }
		/// <summary>
		/// Markup-extension form of Query, writing the same QueryProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "Query")]
		[Category("Data")]
		public MarkupExtension Query_Source { get { return GetSource_(ODataServerModeDataSource.QueryProperty); } set { SetSource(ODataServerModeDataSource.QueryProperty, value); } }
		/// <summary>
		/// Uri-typed, unlike the string settings above.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ServiceRoot")]
		[Category("Data")]
		public Uri ServiceRoot { get { return GetValue<Uri>(ODataServerModeDataSource.ServiceRootProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.ServiceRootProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ServiceRoot")]
		[Category("Data")]
		public MarkupExtension ServiceRoot_Source { get { return GetSource_(ODataServerModeDataSource.ServiceRootProperty); } set { SetSource(ODataServerModeDataSource.ServiceRootProperty, value); } }
		/// <summary>
		/// Uses GetEnumerableEventHandler rather than RoutedEventHandler; add and remove both pass
		/// the handler to ExceptionThrownEvent through the inherited AddHandler and RemoveHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ExceptionThrown")]
		public event GetEnumerableEventHandler ExceptionThrown { add { this.AddHandler(ODataServerModeDataSource.ExceptionThrownEvent, value); } remove { this.RemoveHandler(ODataServerModeDataSource.ExceptionThrownEvent, value); } }
		/// <summary>
		/// Plain RoutedEventHandler, wired the same way against InconsistencyDetectedEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "InconsistencyDetected")]
		public event RoutedEventHandler InconsistencyDetected { add { this.AddHandler(ODataServerModeDataSource.InconsistencyDetectedEvent, value); } remove { this.RemoveHandler(ODataServerModeDataSource.InconsistencyDetectedEvent, value); } }
	}
}
