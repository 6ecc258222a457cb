/*
 * Wraps the dependency properties and routed events of the Entity, Linq and PLinq server-mode and
 * instant-feedback data sources in typed CLR members, so each can be set from a style or a trigger
 * by name and type. Every value property's getter calls the inherited GetValue with the data
 * source's dependency property plus the owning data source type, and its setter calls SetValue
 * with the same property. The style classes name their target type through GetTargetType, add a
 * MarkupExtension-typed "_Source" companion for each value, and some forward event subscriptions
 * to the data source's routed events. The trigger extension classes expose only the plain values.
 * No class here declares a field, so whatever these members store is held by the inherited base
 * classes.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.Linq;
using System.ComponentModel;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Data.Browsing;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.DataSources.TypedStyles;
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Trigger-side wrapper for EntityInstantFeedbackDataSource with four plain value properties.
	/// It declares no "_Source" companions and no GetTargetType override, and its events region is
	/// empty, so triggers built from it can only test or set values, not subscribe to events.
	/// </summary>
	public class EntityInstantFeedbackDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// The getter passes both the dependency property and
		/// typeof(EntityInstantFeedbackDataSource) to GetValue, while the setter passes only the
		/// property and value. Every wrapper in this document keeps that shape, and a new property
		/// should follow it. The string in DXTypedStyleDescription repeats the data source member
		/// name, so a rename on the data source must be made here too.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(EntityInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<bool>(EntityInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(EntityInstantFeedbackDataSource)); } set { SetValue(EntityInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		/// <summary>
		/// These attributes are split across two lines while the previous property combines them in
		/// one list. C# gives attribute order and grouping no meaning, so both forms are
		/// equivalent.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(EntityInstantFeedbackDataSource.DefaultSortingProperty, typeof(EntityInstantFeedbackDataSource)); } set { SetValue(EntityInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(EntityInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(EntityInstantFeedbackDataSource.KeyExpressionProperty, typeof(EntityInstantFeedbackDataSource)); } set { SetValue(EntityInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Typed as the non-generic System.Linq.IQueryable, matching the value type read from
		/// QueryableSourceProperty. A different type argument to GetValue would no longer agree
		/// with that dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityInstantFeedbackDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(EntityInstantFeedbackDataSource.QueryableSourceProperty, typeof(EntityInstantFeedbackDataSource)); } set { SetValue(EntityInstantFeedbackDataSource.QueryableSourceProperty, value); } }
		#region events
		#endregion events
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Style for EntityServerModeDataSource built on ListSourceDataSourceBaseStyle. For each value
	/// it exposes a pair: a typed property and a "_Source" MarkupExtension property for the same
	/// dependency property. It also forwards two routed events.
	/// </summary>
	public class EntityServerModeDataSourceStyle : ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Returns the data source class whose dependency properties and routed events every member
		/// below uses. The returned type and the owner of those keys must stay the same class, or
		/// the style would target one type while setting properties that belong to another.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(EntityServerModeDataSource);
		}
		/// <summary>
		/// Reads and writes EntityServerModeDataSource.DefaultSortingProperty, the same key that
		/// DefaultSorting_Source below uses.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(EntityServerModeDataSource.DefaultSortingProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// Companion to DefaultSorting that supplies the same dependency property as a
		/// MarkupExtension rather than a string. The getter goes through GetSource_ (note the
		/// trailing underscore) and the setter through SetSource. Both members share one
		/// description attribute and one key, so each is a different way of filling a single setter
		/// slot.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(EntityServerModeDataSource.DefaultSortingProperty); } set { SetSource(EntityServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// Carries a System.Type value. Like the other plain wrappers, it passes the owning data
		/// source type as the second argument to GetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Type ElementType { get { return GetValue<System.Type>(EntityServerModeDataSource.ElementTypeProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.ElementTypeProperty, value); } }
		/// <summary>
		/// MarkupExtension form of ElementType, which lets the type be supplied by an extension
		/// instead of a literal Type value.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ElementType_Source { get { return GetSource_(EntityServerModeDataSource.ElementTypeProperty); } set { SetSource(EntityServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(EntityServerModeDataSource.KeyExpressionProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Pairs with KeyExpression through KeyExpressionProperty, following the same
		/// GetSource_/SetSource pattern as the other "_Source" members.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(EntityServerModeDataSource.KeyExpressionProperty); } set { SetSource(EntityServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(EntityServerModeDataSource.QueryableSourceProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.QueryableSourceProperty, value); } }
		/// <summary>
		/// MarkupExtension form of QueryableSource. It lets a style provide the IQueryable through
		/// an extension, since a query object cannot be written directly as a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension QueryableSource_Source { get { return GetSource_(EntityServerModeDataSource.QueryableSourceProperty); } set { SetSource(EntityServerModeDataSource.QueryableSourceProperty, value); } }
		/// <summary>
		/// Event accessors with no backing delegate field. Add and remove forward the handler, with
		/// EntityServerModeDataSource.ExceptionThrownEvent as the key, to the inherited AddHandler
		/// and RemoveHandler. Unlike the value properties, the events carry no Category attribute.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "ExceptionThrown")]
		public event GetEnumerableEventHandler ExceptionThrown { add { AddHandler(EntityServerModeDataSource.ExceptionThrownEvent, value); } remove { RemoveHandler(EntityServerModeDataSource.ExceptionThrownEvent, value); } }
		/// <summary>
		/// Uses the plain RoutedEventHandler delegate, unlike ExceptionThrown above. Subscribers
		/// must match that signature.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "InconsistencyDetected")]
		public event RoutedEventHandler InconsistencyDetected { add { AddHandler(EntityServerModeDataSource.InconsistencyDetectedEvent, value); } remove { RemoveHandler(EntityServerModeDataSource.InconsistencyDetectedEvent, value); } }
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Trigger-side wrapper for EntityServerModeDataSource. It has the same four values as the
	/// style above, minus the "_Source" companions and the two events, and its events region is
	/// empty.
	/// </summary>
	public class EntityServerModeDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(EntityServerModeDataSource.DefaultSortingProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// Same GetValue/SetValue pattern as the style's ElementType. Both resolve to
		/// EntityServerModeDataSource.ElementTypeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Type ElementType { get { return GetValue<System.Type>(EntityServerModeDataSource.ElementTypeProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(EntityServerModeDataSource.KeyExpressionProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(EntityServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(EntityServerModeDataSource.QueryableSourceProperty, typeof(EntityServerModeDataSource)); } set { SetValue(EntityServerModeDataSource.QueryableSourceProperty, value); } }
		#region events
		#endregion events
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Style for LinqInstantFeedbackDataSource. Compared with the server-mode styles, it swaps
	/// ElementType for AreSourceRowsThreadSafe and forwards DismissQueryable and GetQueryable
	/// instead of ExceptionThrown and InconsistencyDetected.
	/// </summary>
	public class LinqInstantFeedbackDataSourceStyle : ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Ties the style to LinqInstantFeedbackDataSource, the owner of every dependency property
		/// and routed event used in this class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(LinqInstantFeedbackDataSource);
		}
		/// <summary>
		/// A bool wrapper read through GetValue&lt;bool&gt;. A value type cannot hold null, so the
		/// getter never returns null here.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		[Category("Data")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<bool>(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		/// <summary>
		/// MarkupExtension companion for the bool flag. It writes to the same
		/// AreSourceRowsThreadSafeProperty through SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension AreSourceRowsThreadSafe_Source { get { return GetSource_(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty); } set { SetSource(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(LinqInstantFeedbackDataSource.DefaultSortingProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(LinqInstantFeedbackDataSource.DefaultSortingProperty); } set { SetSource(LinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(LinqInstantFeedbackDataSource.KeyExpressionProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(LinqInstantFeedbackDataSource.KeyExpressionProperty); } set { SetSource(LinqInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		/// <summary>
		/// Same IQueryable wrapper as in the Entity classes, but keyed on
		/// LinqInstantFeedbackDataSource.QueryableSourceProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(LinqInstantFeedbackDataSource.QueryableSourceProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.QueryableSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension QueryableSource_Source { get { return GetSource_(LinqInstantFeedbackDataSource.QueryableSourceProperty); } set { SetSource(LinqInstantFeedbackDataSource.QueryableSourceProperty, value); } }
		/// <summary>
		/// Forwards subscriptions to LinqInstantFeedbackDataSource.DismissQueryableEvent. It shares
		/// the GetQueryableEventHandler delegate type with GetQueryable below.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "DismissQueryable")]
		public event GetQueryableEventHandler DismissQueryable { add { AddHandler(LinqInstantFeedbackDataSource.DismissQueryableEvent, value); } remove { RemoveHandler(LinqInstantFeedbackDataSource.DismissQueryableEvent, value); } }
		/// <summary>
		/// Forwards subscriptions to GetQueryableEvent through the inherited AddHandler and
		/// RemoveHandler. Each event in these classes goes through that pair.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "GetQueryable")]
		public event GetQueryableEventHandler GetQueryable { add { AddHandler(LinqInstantFeedbackDataSource.GetQueryableEvent, value); } remove { RemoveHandler(LinqInstantFeedbackDataSource.GetQueryableEvent, value); } }
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Trigger-side wrapper for LinqInstantFeedbackDataSource. It offers the four plain values of
	/// the style above, with no "_Source" members and no events.
	/// </summary>
	public class LinqInstantFeedbackDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		/// <summary>
		/// Combines both attributes in one list, as the Entity instant-feedback trigger does. The
		/// meaning is the same as the two-line form used elsewhere.
		/// </summary>
		[Category("Data"), DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "AreSourceRowsThreadSafe")]
		public bool AreSourceRowsThreadSafe { get { return GetValue<bool>(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.AreSourceRowsThreadSafeProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(LinqInstantFeedbackDataSource.DefaultSortingProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(LinqInstantFeedbackDataSource.KeyExpressionProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqInstantFeedbackDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(LinqInstantFeedbackDataSource.QueryableSourceProperty, typeof(LinqInstantFeedbackDataSource)); } set { SetValue(LinqInstantFeedbackDataSource.QueryableSourceProperty, value); } }
		#region events
		#endregion events
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Style for LinqServerModeDataSource with the same members as EntityServerModeDataSourceStyle:
	/// typed and "_Source" pairs for four values, plus ExceptionThrown and InconsistencyDetected.
	/// Only the owning data source type differs.
	/// </summary>
	public class LinqServerModeDataSourceStyle : ListSourceDataSourceBaseStyle {
		/// <summary>
		/// Ties this style to LinqServerModeDataSource. Each key used below belongs to that class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(LinqServerModeDataSource);
		}
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(LinqServerModeDataSource.DefaultSortingProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(LinqServerModeDataSource.DefaultSortingProperty); } set { SetSource(LinqServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// System.Type wrapper keyed on LinqServerModeDataSource.ElementTypeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Type ElementType { get { return GetValue<System.Type>(LinqServerModeDataSource.ElementTypeProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ElementType_Source { get { return GetSource_(LinqServerModeDataSource.ElementTypeProperty); } set { SetSource(LinqServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(LinqServerModeDataSource.KeyExpressionProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension KeyExpression_Source { get { return GetSource_(LinqServerModeDataSource.KeyExpressionProperty); } set { SetSource(LinqServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(LinqServerModeDataSource.QueryableSourceProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.QueryableSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension QueryableSource_Source { get { return GetSource_(LinqServerModeDataSource.QueryableSourceProperty); } set { SetSource(LinqServerModeDataSource.QueryableSourceProperty, value); } }
		/// <summary>
		/// Typed with GetEnumerableEventHandler and routed through
		/// LinqServerModeDataSource.ExceptionThrownEvent, matching the delegate type used by the
		/// Entity server-mode style.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "ExceptionThrown")]
		public event GetEnumerableEventHandler ExceptionThrown { add { AddHandler(LinqServerModeDataSource.ExceptionThrownEvent, value); } remove { RemoveHandler(LinqServerModeDataSource.ExceptionThrownEvent, value); } }
		/// <summary>
		/// RoutedEventHandler forwarding for InconsistencyDetectedEvent, with no backing field in
		/// this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "InconsistencyDetected")]
		public event RoutedEventHandler InconsistencyDetected { add { AddHandler(LinqServerModeDataSource.InconsistencyDetectedEvent, value); } remove { RemoveHandler(LinqServerModeDataSource.InconsistencyDetectedEvent, value); } }
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Trigger-side wrapper for LinqServerModeDataSource with four plain values, no "_Source"
	/// members and no events.
	/// </summary>
	public class LinqServerModeDataSourceTriggerExtension : ListSourceDataSourceBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(LinqServerModeDataSource.DefaultSortingProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Type ElementType { get { return GetValue<System.Type>(LinqServerModeDataSource.ElementTypeProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "KeyExpression")]
		[Category("Data")]
		public string KeyExpression { get { return GetValue<string>(LinqServerModeDataSource.KeyExpressionProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.KeyExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(LinqServerModeDataSource), "QueryableSource")]
		[Category("Data")]
		public System.Linq.IQueryable QueryableSource { get { return GetValue<System.Linq.IQueryable>(LinqServerModeDataSource.QueryableSourceProperty, typeof(LinqServerModeDataSource)); } set { SetValue(LinqServerModeDataSource.QueryableSourceProperty, value); } }
		#region events
		#endregion events
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Style for PLinqInstantFeedbackDataSource. Unlike the classes above, it derives from
	/// PLinqDataSourceBaseStyle. Its data comes from an IListSource rather than an IQueryable, and
	/// it exposes no KeyExpression. It forwards DismissEnumerable and GetEnumerable.
	/// </summary>
	public class PLinqInstantFeedbackDataSourceStyle : PLinqDataSourceBaseStyle {
		/// <summary>
		/// Ties the style to PLinqInstantFeedbackDataSource. The ListSource and DefaultSorting keys
		/// used below belong to that class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PLinqInstantFeedbackDataSource);
		}
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(PLinqInstantFeedbackDataSource.DefaultSortingProperty, typeof(PLinqInstantFeedbackDataSource)); } set { SetValue(PLinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(PLinqInstantFeedbackDataSource.DefaultSortingProperty); } set { SetSource(PLinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// Typed as System.ComponentModel.IListSource, so any object implementing that interface
		/// can be assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "ListSource")]
		[Category("Data")]
		public System.ComponentModel.IListSource ListSource { get { return GetValue<System.ComponentModel.IListSource>(PLinqInstantFeedbackDataSource.ListSourceProperty, typeof(PLinqInstantFeedbackDataSource)); } set { SetValue(PLinqInstantFeedbackDataSource.ListSourceProperty, value); } }
		/// <summary>
		/// MarkupExtension form of ListSource. It writes the same ListSourceProperty through
		/// SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "ListSource")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ListSource_Source { get { return GetSource_(PLinqInstantFeedbackDataSource.ListSourceProperty); } set { SetSource(PLinqInstantFeedbackDataSource.ListSourceProperty, value); } }
		/// <summary>
		/// Forwards to PLinqInstantFeedbackDataSource.DismissEnumerableEvent. It shares
		/// GetEnumerableEventHandler with GetEnumerable below.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "DismissEnumerable")]
		public event GetEnumerableEventHandler DismissEnumerable { add { AddHandler(PLinqInstantFeedbackDataSource.DismissEnumerableEvent, value); } remove { RemoveHandler(PLinqInstantFeedbackDataSource.DismissEnumerableEvent, value); } }
		/// <summary>
		/// Forwards subscriptions for GetEnumerableEvent through AddHandler and RemoveHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "GetEnumerable")]
		public event GetEnumerableEventHandler GetEnumerable { add { AddHandler(PLinqInstantFeedbackDataSource.GetEnumerableEvent, value); } remove { RemoveHandler(PLinqInstantFeedbackDataSource.GetEnumerableEvent, value); } }
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Trigger-side wrapper for PLinqInstantFeedbackDataSource, derived from
	/// PLinqDataSourceBaseTriggerExtension. It holds only DefaultSorting and ListSource.
	/// </summary>
	public class PLinqInstantFeedbackDataSourceTriggerExtension : PLinqDataSourceBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(PLinqInstantFeedbackDataSource.DefaultSortingProperty, typeof(PLinqInstantFeedbackDataSource)); } set { SetValue(PLinqInstantFeedbackDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(PLinqInstantFeedbackDataSource), "ListSource")]
		[Category("Data")]
		public System.ComponentModel.IListSource ListSource { get { return GetValue<System.ComponentModel.IListSource>(PLinqInstantFeedbackDataSource.ListSourceProperty, typeof(PLinqInstantFeedbackDataSource)); } set { SetValue(PLinqInstantFeedbackDataSource.ListSourceProperty, value); } }
		#region events
		#endregion events
	}
}
namespace DevExpress.Xpf.Core.ServerMode.TypedStyles {
	/// <summary>
	/// Style for PLinqServerModeDataSource. It has typed and "_Source" pairs for DefaultSorting,
	/// ElementType and ListSource, and declares no events.
	/// </summary>
	public class PLinqServerModeDataSourceStyle : PLinqDataSourceBaseStyle {
		/// <summary>
		/// Ties the style to PLinqServerModeDataSource, the owner of every dependency property this
		/// class wraps.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PLinqServerModeDataSource);
		}
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public string DefaultSorting { get { return GetValue<string>(PLinqServerModeDataSource.DefaultSortingProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.DefaultSortingProperty, value); } }
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "DefaultSorting")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension DefaultSorting_Source { get { return GetSource_(PLinqServerModeDataSource.DefaultSortingProperty); } set { SetSource(PLinqServerModeDataSource.DefaultSortingProperty, value); } }
		/// <summary>
		/// System.Type wrapper keyed on PLinqServerModeDataSource.ElementTypeProperty. It is the
		/// only PLinq class here that exposes ElementType.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Type ElementType { get { return GetValue<System.Type>(PLinqServerModeDataSource.ElementTypeProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.ElementTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ElementType")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ElementType_Source { get { return GetSource_(PLinqServerModeDataSource.ElementTypeProperty); } set { SetSource(PLinqServerModeDataSource.ElementTypeProperty, value); } }
		/// <summary>
		/// IListSource wrapper keyed on PLinqServerModeDataSource.ListSourceProperty. Its getter
		/// passes the owning type to GetValue, like every other plain wrapper.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ListSource")]
		[Category("Data")]
		public System.ComponentModel.IListSource ListSource { get { return GetValue<System.ComponentModel.IListSource>(PLinqServerModeDataSource.ListSourceProperty, typeof(PLinqServerModeDataSource)); } set { SetValue(PLinqServerModeDataSource.ListSourceProperty, value); } }
		/// <summary>
		/// MarkupExtension companion to ListSource, and the last member of the style. Both members
		/// address the same ListSourceProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(PLinqServerModeDataSource), "ListSource")]
		[Category("Data")]
		public System.Windows.Markup.MarkupExtension ListSource_Source { get { return GetSource_(PLinqServerModeDataSource.ListSourceProperty); } set { SetSource(PLinqServerModeDataSource.ListSourceProperty, value); } }
	}
}
