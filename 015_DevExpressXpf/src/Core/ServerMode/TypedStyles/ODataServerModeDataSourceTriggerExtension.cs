/*
 * Gives typed triggers value-only access to the OData server mode data source's settings, using
 * the same dependency property keys as ODataServerModeDataSourceStyle. Getters call GetValue with
 * the key and owner type, and setters call SetValue with the key. It has neither the style's
 * _Source twins nor its event accessors, and it derives from the list-source data source trigger
 * extension.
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
	/// <summary>
	/// Differs from the instant feedback trigger extension by having ElementType and lacking the
	/// thread-safety flag.
	/// </summary>
	public class ODataServerModeDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// Object-typed, so any context instance is accepted here without a compile-time check.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DataServiceContext")]
		[Category("Data")]
		public object DataServiceContext { get { return GetValue<object>(ODataServerModeDataSource.DataServiceContextProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(ODataServerModeDataSource.DefaultSortingProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// System.Type value only; unlike the style, there is no markup-extension form for it here.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ElementType")]
		[Category("Data")]
		public Type ElementType { get { return GetValue<Type>(ODataServerModeDataSource.ElementTypeProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "FixedFilter")]
		[Category("Data")]
		public string FixedFilter { get { return GetValue<string>(ODataServerModeDataSource.FixedFilterProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.FixedFilterProperty, value); } }
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(ODataServerModeDataSource.KeyExpressionProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Hidden from IntelliSense and the property grid like its style counterpart, while
		/// KeyExpression above stays visible.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "KeyExpressions")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Data")]
		public string KeyExpressions { get { return GetValue<string>(ODataServerModeDataSource.KeyExpressionsProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.KeyExpressionsProperty, value); } }
		/// <summary>
		/// IQueryable query object rather than a string.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "Query")]
		[Category("Data")]
		public IQueryable Query { get { return GetValue<IQueryable>(ODataServerModeDataSource.QueryProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.QueryProperty, value); } }
		/// <summary>
		/// Uri-typed service root, keyed by the same ServiceRootProperty as the style.
		/// </summary>
		[DXTypedStyleDescription(typeof(ODataServerModeDataSource), "ServiceRoot")]
		[Category("Data")]
		public Uri ServiceRoot { get { return GetValue<Uri>(ODataServerModeDataSource.ServiceRootProperty, typeof(ODataServerModeDataSource)); } set { SetValue(ODataServerModeDataSource.ServiceRootProperty, value); } }
	}
}
