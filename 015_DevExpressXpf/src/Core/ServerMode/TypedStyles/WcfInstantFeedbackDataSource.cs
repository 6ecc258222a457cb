/*
 * Wraps the dependency properties and routed events of WcfInstantFeedbackDataSource in two
 * strongly typed front ends. The style class can set each property either as a literal value or as
 * a MarkupExtension source, and it can attach event handlers. The trigger extension exposes only
 * the literal values. No member stores anything itself: each forwards to the inherited GetValue,
 * SetValue, GetSource_, SetSource, AddHandler or RemoveHandler with the matching static identifier
 * from WcfInstantFeedbackDataSource. Both classes pass the same property identifiers, so a setter
 * and a trigger written against the same member name address the same property.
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
	/// Style over WcfInstantFeedbackDataSource; the Data-category members below are added to those
	/// inherited from the list-source style base.
	/// </summary>
	public class WcfInstantFeedbackDataSourceStyle : DevExpress.Xpf.Core.DataSources.TypedStyles.ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Names the element type the style is applied to; every identifier used in this class is
		/// declared on that type, so keep the two consistent when changing either.
		/// </summary>
		protected override Type GetTargetType() { return typeof(WcfInstantFeedbackDataSource); }
		/// <summary>
		/// Plain value member: the getter passes the dependency property and the owning type to the
		/// generic GetValue, and the setter stores the bool through SetValue under the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		[Category("Data")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<System.Boolean>(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		/// <summary>
		/// Companion to AreSourceRowsThreadSafe that targets the same dependency property but
		/// stores a MarkupExtension, such as a binding or resource reference, through SetSource and
		/// reads it back with GetSource_.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension AreSourceRowsThreadSafe_Source { get { return GetSource_(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty); } set { SetSource(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		/// <summary>
		/// The context is typed as object, so no type check happens here; the setter passes any
		/// value to SetValue as given.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DataServiceContext")]
		public object DataServiceContext { get { return GetValue<System.Object>(WcfInstantFeedbackDataSource.DataServiceContextProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DataServiceContext")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DataServiceContext_Source { get { return GetSource_(WcfInstantFeedbackDataSource.DataServiceContextProperty); } set { SetSource(WcfInstantFeedbackDataSource.DataServiceContextProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DefaultSorting")]
		public string DefaultSorting { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.DefaultSortingProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(WcfInstantFeedbackDataSource.DefaultSortingProperty); } set { SetSource(WcfInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// FixedFilter and DefaultSorting are carried as raw strings; this class neither parses nor
		/// validates them.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "FixedFilter")]
		[Category("Data")]
		public string FixedFilter { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.FixedFilterProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.FixedFilterProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "FixedFilter")]
		public System.Windows.Markup.MarkupExtension FixedFilter_Source { get { return GetSource_(WcfInstantFeedbackDataSource.FixedFilterProperty); } set { SetSource(WcfInstantFeedbackDataSource.FixedFilterProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "KeyExpression")]
		public string KeyExpression { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.KeyExpressionProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(WcfInstantFeedbackDataSource.KeyExpressionProperty); } set { SetSource(WcfInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Holds the IQueryable reference under QueryProperty; the getter returns whatever GetValue
		/// yields for that key, without enumerating it.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "Query")]
		[Category("Data")]
		public System.Linq.IQueryable Query { get { return GetValue<System.Linq.IQueryable>(WcfInstantFeedbackDataSource.QueryProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.QueryProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "Query")]
		public System.Windows.Markup.MarkupExtension Query_Source { get { return GetSource_(WcfInstantFeedbackDataSource.QueryProperty); } set { SetSource(WcfInstantFeedbackDataSource.QueryProperty, value); } }
		/// <summary>
		/// Stored as a System.Uri under ServiceRootProperty; ServiceRoot_Source below is the path
		/// for supplying it through a markup extension instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "ServiceRoot")]
		[Category("Data")]
		public System.Uri ServiceRoot { get { return GetValue<System.Uri>(WcfInstantFeedbackDataSource.ServiceRootProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.ServiceRootProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "ServiceRoot")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ServiceRoot_Source { get { return GetSource_(WcfInstantFeedbackDataSource.ServiceRootProperty); } set { SetSource(WcfInstantFeedbackDataSource.ServiceRootProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "UseExtendedDataQuery")]
		[Category("Data")]
		public bool UseExtendedDataQuery { get { return GetValue<System.Boolean>(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "UseExtendedDataQuery")]
		public System.Windows.Markup.MarkupExtension UseExtendedDataQuery_Source { get { return GetSource_(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty); } set { SetSource(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty, value); } }
		/// <summary>
		/// No delegate field backs this event: add and remove forward the handler to the base
		/// class's AddHandler and RemoveHandler with the routed event identifier, so subscriptions
		/// live wherever the base keeps them.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DismissSource")]
		public event GetWcfSourceEventHandler DismissSource { add { AddHandler(WcfInstantFeedbackDataSource.DismissSourceEvent, value); } remove { RemoveHandler(WcfInstantFeedbackDataSource.DismissSourceEvent, value); } }
		/// <summary>
		/// Shares the handler type of DismissSource but registers under GetSourceEvent, a separate
		/// routed event identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "GetSource")]
		public event GetWcfSourceEventHandler GetSource { add { AddHandler(WcfInstantFeedbackDataSource.GetSourceEvent, value); } remove { RemoveHandler(WcfInstantFeedbackDataSource.GetSourceEvent, value); } }
	}
	/// <summary>
	/// Trigger-side counterpart of the style above: it uses the same property keys as value-only
	/// members, with no _Source companions, no events and no target-type override.
	/// </summary>
	public class WcfInstantFeedbackDataSourceTriggerExtension : DevExpress.Xpf.Core.DataSources.TypedStyles.ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// Reads and writes the same AreSourceRowsThreadSafeProperty key as the style member, so
		/// trigger and style refer to one property.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<System.Boolean>(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DataServiceContext")]
		public object DataServiceContext { get { return GetValue<System.Object>(WcfInstantFeedbackDataSource.DataServiceContextProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.DataServiceContextProperty, value); } }
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.DefaultSortingProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "FixedFilter")]
		public string FixedFilter { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.FixedFilterProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.FixedFilterProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "KeyExpression")]
		public string KeyExpression { get { return GetValue<System.String>(WcfInstantFeedbackDataSource.KeyExpressionProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Query appears here only as a plain value; the trigger side has no markup-extension form.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "Query")]
		public System.Linq.IQueryable Query { get { return GetValue<System.Linq.IQueryable>(WcfInstantFeedbackDataSource.QueryProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.QueryProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "ServiceRoot")]
		public System.Uri ServiceRoot { get { return GetValue<System.Uri>(WcfInstantFeedbackDataSource.ServiceRootProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.ServiceRootProperty, value); } }
		/// <summary>
		/// Last trigger member; the eight properties here match the style's value members one for
		/// one, and neither class exposes ElementType for this data source.
		/// </summary>
		[DXTypedStyleDescription(typeof(WcfInstantFeedbackDataSource), "UseExtendedDataQuery")]
		[Category("Data")]
		public bool UseExtendedDataQuery { get { return GetValue<System.Boolean>(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty, typeof(WcfInstantFeedbackDataSource)); } set { SetValue(WcfInstantFeedbackDataSource.UseExtendedDataQueryProperty, value); } }
	}
}
