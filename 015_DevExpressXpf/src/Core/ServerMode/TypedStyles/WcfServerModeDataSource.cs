/*
 * Gives WcfServerModeDataSource the same two typed front ends as the instant-feedback variant. The
 * style class has members that set either a literal value or a MarkupExtension source for each
 * data-category dependency property, and it attaches two routed events. The trigger extension has
 * value-only members for the same properties. Members keep no state of their own; each forwards to
 * the inherited GetValue, SetValue, GetSource_, SetSource, AddHandler or RemoveHandler. Each call
 * is keyed by the matching static identifier on WcfServerModeDataSource and, for reads, by that
 * owner type. Compared with the instant-feedback pair, this data source exposes ElementType and
 * has no AreSourceRowsThreadSafe.
 */
using System;
using System.Linq;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.Xpf.Data;
using DevExpress.Xpf.Core;
using System.Windows.Markup;
using System.Windows;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.ServerMode;
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles
{
	/// <summary>
	/// Style for WcfServerModeDataSource, extending the list-source style base with the properties
	/// and events below.
	/// </summary>
	public class WcfServerModeDataSourceStyle : DevExpress.Xpf.Core.DataSources.TypedStyles.ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Every identifier referenced in this class belongs to the type returned here; keep the
		/// two in step if the style is retargeted.
		/// </summary>
		protected override Type GetTargetType() { return typeof(WcfServerModeDataSource); }
		/// <summary>
		/// The context is typed as object, so the setter forwards any value to SetValue unchanged
		/// and the getter requests it back as System.Object.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DataServiceContext")]
		public object DataServiceContext { get { return GetValue<System.Object>(WcfServerModeDataSource.DataServiceContextProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.DataServiceContextProperty, value); } }
		/// <summary>
		/// Targets the same DataServiceContextProperty as the member above but stores a
		/// MarkupExtension through SetSource, letting a binding or resource reference supply the
		/// context.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DataServiceContext")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DataServiceContext_Source { get { return GetSource_(WcfServerModeDataSource.DataServiceContextProperty); } set { SetSource(WcfServerModeDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<System.String>(WcfServerModeDataSource.DefaultSortingProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(WcfServerModeDataSource.DefaultSortingProperty); } set { SetSource(WcfServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// ElementType holds a System.Type rather than an instance; this style has it, while the
		/// instant-feedback style does not.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ElementType")]
		public System.Type ElementType { get { return GetValue<System.Type>(WcfServerModeDataSource.ElementTypeProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.ElementTypeProperty, value); } }
		/// <summary>
		/// Markup-extension form of ElementType, for supplying the type through a source instead of
		/// a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ElementType_Source { get { return GetSource_(WcfServerModeDataSource.ElementTypeProperty); } set { SetSource(WcfServerModeDataSource.ElementTypeProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "FixedFilter")]
		public string FixedFilter { get { return GetValue<System.String>(WcfServerModeDataSource.FixedFilterProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.FixedFilterProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "FixedFilter")]
		public System.Windows.Markup.MarkupExtension FixedFilter_Source { get { return GetSource_(WcfServerModeDataSource.FixedFilterProperty); } set { SetSource(WcfServerModeDataSource.FixedFilterProperty, value); } }
		/// <summary>
		/// KeyExpression is passed through as a string; nothing in this class checks it against
		/// ElementType.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<System.String>(WcfServerModeDataSource.KeyExpressionProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(WcfServerModeDataSource.KeyExpressionProperty); } set { SetSource(WcfServerModeDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Query keeps the IQueryable reference keyed by QueryProperty; the style neither inspects
		/// nor enumerates it.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "Query")]
		public System.Linq.IQueryable Query { get { return GetValue<System.Linq.IQueryable>(WcfServerModeDataSource.QueryProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.QueryProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "Query")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension Query_Source { get { return GetSource_(WcfServerModeDataSource.QueryProperty); } set { SetSource(WcfServerModeDataSource.QueryProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ServiceRoot")]
		public System.Uri ServiceRoot { get { return GetValue<System.Uri>(WcfServerModeDataSource.ServiceRootProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.ServiceRootProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ServiceRoot")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ServiceRoot_Source { get { return GetSource_(WcfServerModeDataSource.ServiceRootProperty); } set { SetSource(WcfServerModeDataSource.ServiceRootProperty, value); } }
		/// <summary>
		/// Bool value member; together with UseExtendedDataQuery_Source it follows the same
		/// value/source pairing as every property in this style.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "UseExtendedDataQuery")]
		public bool UseExtendedDataQuery { get { return GetValue<System.Boolean>(WcfServerModeDataSource.UseExtendedDataQueryProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.UseExtendedDataQueryProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "UseExtendedDataQuery")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension UseExtendedDataQuery_Source { get { return GetSource_(WcfServerModeDataSource.UseExtendedDataQueryProperty); } set { SetSource(WcfServerModeDataSource.UseExtendedDataQueryProperty, value); } }
		/// <summary>
		/// ExceptionThrown is typed with GetEnumerableEventHandler and routed through AddHandler
		/// and RemoveHandler with ExceptionThrownEvent; no delegate is stored in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ExceptionThrown")]
		public event GetEnumerableEventHandler ExceptionThrown { add { AddHandler(WcfServerModeDataSource.ExceptionThrownEvent, value); } remove { RemoveHandler(WcfServerModeDataSource.ExceptionThrownEvent, value); } }
		/// <summary>
		/// Unlike ExceptionThrown, this event takes a standard RoutedEventHandler, so its handlers
		/// receive a RoutedEventArgs.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "InconsistencyDetected")]
		public event System.Windows.RoutedEventHandler InconsistencyDetected { add { AddHandler(WcfServerModeDataSource.InconsistencyDetectedEvent, value); } remove { RemoveHandler(WcfServerModeDataSource.InconsistencyDetectedEvent, value); } }
	}
	/// <summary>
	/// Value-only trigger counterpart of the style above: it reuses the same dependency property
	/// identifiers but has no _Source members, no events and no target-type override.
	/// </summary>
	public class WcfServerModeDataSourceTriggerExtension : DevExpress.Xpf.Core.DataSources.TypedStyles.ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// The getter and setter use DataServiceContextProperty exactly as the style does, so a
		/// trigger condition and a setter on this name refer to the same property.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DataServiceContext")]
		[Category("Data")]
		public object DataServiceContext { get { return GetValue<System.Object>(WcfServerModeDataSource.DataServiceContextProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<System.String>(WcfServerModeDataSource.DefaultSortingProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// ElementType appears on the trigger side too, typed as System.Type.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ElementType")]
		public System.Type ElementType { get { return GetValue<System.Type>(WcfServerModeDataSource.ElementTypeProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.ElementTypeProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "FixedFilter")]
		public string FixedFilter { get { return GetValue<System.String>(WcfServerModeDataSource.FixedFilterProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.FixedFilterProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "KeyExpression")]
		public string KeyExpression { get { return GetValue<System.String>(WcfServerModeDataSource.KeyExpressionProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "Query")]
		[Category("Data")]
		public System.Linq.IQueryable Query { get { return GetValue<System.Linq.IQueryable>(WcfServerModeDataSource.QueryProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.QueryProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "ServiceRoot")]
		[Category("Data")]
		public System.Uri ServiceRoot { get { return GetValue<System.Uri>(WcfServerModeDataSource.ServiceRootProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.ServiceRootProperty, value); } }
		/// <summary>
		/// Last trigger member; the eight properties here match the style's value members one for
		/// one.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfServerModeDataSource), "UseExtendedDataQuery")]
		[Category("Data")]
		public bool UseExtendedDataQuery { get { return GetValue<System.Boolean>(WcfServerModeDataSource.UseExtendedDataQueryProperty, typeof(WcfServerModeDataSource)); } set { SetValue(WcfServerModeDataSource.UseExtendedDataQueryProperty, value); } }
	}
}
