/*
 * Exposes the OData instant feedback data source's connection, query, key, sorting, filter and
 * thread-safety settings to typed triggers. Each getter calls GetValue with the dependency
 * property key and the owner type, and each setter calls SetValue with the key alone. The shared
 * data source properties come from the list-source data source trigger extension it derives from.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Data.Filtering;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.DataSources;
using DevExpress.Data.WcfLinq;
using DevExpress.Xpf.Core.DataSources.TypedStyles;
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	public class ODataInstantFeedbackDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// Unlike the server mode trigger extension, this one carries the thread-safety flag and
		/// has no ElementType property.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		[Category("Data")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<bool>(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		/// <summary>
		/// Typed as object, so any context instance can be assigned without a compile-time type
		/// check.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DataServiceContext")]
		[Category("Data")]
		public object DataServiceContext { get { return GetValue<object>(ODataInstantFeedbackDataSource.DataServiceContextProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(ODataInstantFeedbackDataSource.DefaultSortingProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "FixedFilter")]
		[Category("Data")]
		public string FixedFilter { get { return GetValue<string>(ODataInstantFeedbackDataSource.FixedFilterProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.FixedFilterProperty, value); } }
		/// <summary>
		/// String key expression; the plural KeyExpressions below is a separate property with its
		/// own dependency property key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(ODataInstantFeedbackDataSource.KeyExpressionProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Hidden from both IntelliSense and the property grid by these two attributes, yet still
		/// settable from code or markup like the others.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "KeyExpressions")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Data")]
		public string KeyExpressions { get { return GetValue<string>(ODataInstantFeedbackDataSource.KeyExpressionsProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.KeyExpressionsProperty, value); } }
		/// <summary>
		/// Holds an IQueryable query object rather than a string like the filter and sorting
		/// properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "Query")]
		[Category("Data")]
		public IQueryable Query { get { return GetValue<IQueryable>(ODataInstantFeedbackDataSource.QueryProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.QueryProperty, value); } }
		/// <summary>
		/// Typed as Uri, unlike the string-typed key, sorting and filter properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataInstantFeedbackDataSource), "ServiceRoot")]
		[Category("Data")]
		public Uri ServiceRoot { get { return GetValue<Uri>(ODataInstantFeedbackDataSource.ServiceRootProperty, typeof(ODataInstantFeedbackDataSource)); } set { SetValue(ODataInstantFeedbackDataSource.ServiceRootProperty, value); } }
	}
}
