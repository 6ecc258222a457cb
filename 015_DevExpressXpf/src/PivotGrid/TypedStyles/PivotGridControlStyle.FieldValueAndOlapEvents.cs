/*
 * Exposes routed events of PivotGridControl as CLR events on a typed style, covering field value
 * expanding and collapsing, field visibility, focus, layout, filtering, OLAP loading and errors,
 * menus and editors. Every add and remove accessor forwards the given handler, paired with the
 * matching static routed-event identifier on PivotGridControl, to the inherited AddHandler or
 * RemoveHandler. This part of the class keeps no handler state of its own and needs no particular
 * call order. The attributes only shape how each event is described and grouped at design time.
 */
using System;
using System.Windows;
using System.ComponentModel;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Printing.DataNodes;
using DevExpress.Xpf.Core.ReportGenerator;
using DevExpress.Xpf.Data;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.PivotGrid.Internal;
using DevExpress.PivotGrid;

namespace DevExpress.Xpf.PivotGrid.TypedStyles {
	public partial class PivotGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Each event below follows one pattern: the add accessor passes the handler to AddHandler
		/// with the control's routed-event identifier, and remove passes the same pair to
		/// RemoveHandler. DXTypedStyleDescription names PivotGridControl and the member whose
		/// description applies. Category("Events") files the entry under Events in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldUnboundExpressionChanged")]
		[Category("Events")]
		public event PivotFieldEventHandler FieldUnboundExpressionChanged { add { AddHandler(PivotGridControl.FieldUnboundExpressionChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldUnboundExpressionChangedEvent, value); } }
		/// <summary>
		/// FieldValueCollapsed takes the plain PivotFieldValueEventHandler, while its companion
		/// FieldValueCollapsing takes the cancel variant. The Expanding and Expanded pair below is
		/// split the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueCollapsed")]
		[Category("Events")]
		public event PivotFieldValueEventHandler FieldValueCollapsed { add { AddHandler(PivotGridControl.FieldValueCollapsedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldValueCollapsedEvent, value); } }
		/// <summary>
		/// The "-ing" events use PivotFieldValueCancelEventHandler, so their handlers get the
		/// cancel form of the argument type before the change.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueCollapsing")]
		[Category("Events")]
		public event PivotFieldValueCancelEventHandler FieldValueCollapsing { add { AddHandler(PivotGridControl.FieldValueCollapsingEvent, value); } remove { RemoveHandler(PivotGridControl.FieldValueCollapsingEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueExpanded")]
		[Category("Events")]
		public event PivotFieldValueEventHandler FieldValueExpanded { add { AddHandler(PivotGridControl.FieldValueExpandedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldValueExpandedEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueExpanding")]
		[Category("Events")]
		public event PivotFieldValueCancelEventHandler FieldValueExpanding { add { AddHandler(PivotGridControl.FieldValueExpandingEvent, value); } remove { RemoveHandler(PivotGridControl.FieldValueExpandingEvent, value); } }
		/// <summary>
		/// FieldValueNotExpanded shares the plain value handler type with FieldValueExpanded but is
		/// bound to its own routed event, FieldValueNotExpandedEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldValueNotExpanded")]
		[Category("Events")]
		public event PivotFieldValueEventHandler FieldValueNotExpanded { add { AddHandler(PivotGridControl.FieldValueNotExpandedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldValueNotExpandedEvent, value); } }
		/// <summary>
		/// FieldVisibleChanged uses the general PivotFieldEventHandler, whereas
		/// FieldVisibleChanging on the next event has a dedicated
		/// PivotFieldVisibleChangingEventHandler type.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldVisibleChanged")]
		[Category("Events")]
		public event PivotFieldEventHandler FieldVisibleChanged { add { AddHandler(PivotGridControl.FieldVisibleChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FieldVisibleChangedEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "FieldVisibleChanging")]
		[Category("Events")]
		public event PivotFieldVisibleChangingEventHandler FieldVisibleChanging { add { AddHandler(PivotGridControl.FieldVisibleChangingEvent, value); } remove { RemoveHandler(PivotGridControl.FieldVisibleChangingEvent, value); } }
		/// <summary>
		/// FocusedCellChanged, GridLayout and HiddenFieldList use the base RoutedEventHandler, so
		/// their handlers receive only RoutedEventArgs with no pivot-specific data.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "FocusedCellChanged")]
		[Category("Events")]
		public event RoutedEventHandler FocusedCellChanged { add { AddHandler(PivotGridControl.FocusedCellChangedEvent, value); } remove { RemoveHandler(PivotGridControl.FocusedCellChangedEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "GridLayout")]
		[Category("Events")]
		public event RoutedEventHandler GridLayout { add { AddHandler(PivotGridControl.GridLayoutEvent, value); } remove { RemoveHandler(PivotGridControl.GridLayoutEvent, value); } }
		/// <summary>
		/// GroupFilterChanged is the only event here typed with PivotGroupEventHandler, reporting a
		/// change on a field group rather than on a single field.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "GroupFilterChanged")]
		[Category("Events")]
		public event PivotGroupEventHandler GroupFilterChanged { add { AddHandler(PivotGridControl.GroupFilterChangedEvent, value); } remove { RemoveHandler(PivotGridControl.GroupFilterChangedEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "HiddenFieldList")]
		[Category("Events")]
		public event RoutedEventHandler HiddenFieldList { add { AddHandler(PivotGridControl.HiddenFieldListEvent, value); } remove { RemoveHandler(PivotGridControl.HiddenFieldListEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "LayoutUpgrade")]
		[Category("Events")]
		public event PivotLayoutUpgradeEventHandler LayoutUpgrade { add { AddHandler(PivotGridControl.LayoutUpgradeEvent, value); } remove { RemoveHandler(PivotGridControl.LayoutUpgradeEvent, value); } }
		/// <summary>
		/// OlapDataLoaded and OlapQueryTimeout further down both use the plain RoutedEventHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "OlapDataLoaded")]
		[Category("Events")]
		public event RoutedEventHandler OlapDataLoaded { add { AddHandler(PivotGridControl.OlapDataLoadedEvent, value); } remove { RemoveHandler(PivotGridControl.OlapDataLoadedEvent, value); } }
		/// <summary>
		/// Browsable(false) hides this event from property grids, and EditorBrowsable(Never) hides
		/// it from code completion. Obsolete makes the compiler warn wherever it is subscribed. The
		/// event still forwards to OlapExceptionEvent rather than QueryExceptionEvent, so a handler
		/// attached here is not attached to QueryException.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(PivotGridControl), "OlapException")]
		[System.Obsolete("The OlapException event is obsolete now. Use the QueryException event instead.")]
		[Category("Events")]
		public event PivotOlapExceptionEventHandler OlapException { add { AddHandler(PivotGridControl.OlapExceptionEvent, value); } remove { RemoveHandler(PivotGridControl.OlapExceptionEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "OlapQueryTimeout")]
		[Category("Events")]
		public event RoutedEventHandler OlapQueryTimeout { add { AddHandler(PivotGridControl.OlapQueryTimeoutEvent, value); } remove { RemoveHandler(PivotGridControl.OlapQueryTimeoutEvent, value); } }
		/// <summary>
		/// The handler type here, PopupMenuShowingEventHandler, carries no Pivot prefix, unlike the
		/// other pivot-specific handler types in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PopupMenuShowing")]
		[Category("Events")]
		public event PopupMenuShowingEventHandler PopupMenuShowing { add { AddHandler(PivotGridControl.PopupMenuShowingEvent, value); } remove { RemoveHandler(PivotGridControl.PopupMenuShowingEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterCriteriaChanged")]
		[Category("Events")]
		public event RoutedEventHandler PrefilterCriteriaChanged { add { AddHandler(PivotGridControl.PrefilterCriteriaChangedEvent, value); } remove { RemoveHandler(PivotGridControl.PrefilterCriteriaChangedEvent, value); } }
		/// <summary>
		/// PrefilterEditorCreated and PrefilterEditorHiding share PivotFilterEditorEventHandler and
		/// differ only in the routed-event identifier passed to AddHandler and RemoveHandler.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterEditorCreated")]
		[Category("Events")]
		public event PivotFilterEditorEventHandler PrefilterEditorCreated { add { AddHandler(PivotGridControl.PrefilterEditorCreatedEvent, value); } remove { RemoveHandler(PivotGridControl.PrefilterEditorCreatedEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "PrefilterEditorHiding")]
		[Category("Events")]
		public event PivotFilterEditorEventHandler PrefilterEditorHiding { add { AddHandler(PivotGridControl.PrefilterEditorHidingEvent, value); } remove { RemoveHandler(PivotGridControl.PrefilterEditorHidingEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "PropertyChanged")]
		[Category("Events")]
		public event PivotPropertyChangedEventHandler PropertyChanged { add { AddHandler(PivotGridControl.PropertyChangedEvent, value); } remove { RemoveHandler(PivotGridControl.PropertyChangedEvent, value); } }
		/// <summary>
		/// QueryException is the event named in the obsolete message on OlapException, typed with
		/// PivotQueryExceptionEventHandler and bound to QueryExceptionEvent.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "QueryException")]
		[Category("Events")]
		public event PivotQueryExceptionEventHandler QueryException { add { AddHandler(PivotGridControl.QueryExceptionEvent, value); } remove { RemoveHandler(PivotGridControl.QueryExceptionEvent, value); } }
		[DXTypedStyleDescription(typeof(PivotGridControl), "ShownFieldList")]
		[Category("Events")]
		public event RoutedEventHandler ShownFieldList { add { AddHandler(PivotGridControl.ShownFieldListEvent, value); } remove { RemoveHandler(PivotGridControl.ShownFieldListEvent, value); } }
		/// <summary>
		/// UnboundExpressionEditorCreated has its own PivotUnboundExpressionEditorEventHandler
		/// type, separate from the PivotFieldEventHandler used by FieldUnboundExpressionChanged at
		/// the top.
		/// </summary>
		[DXTypedStyleDescription(typeof(PivotGridControl), "UnboundExpressionEditorCreated")]
		[Category("Events")]
		public event PivotUnboundExpressionEditorEventHandler UnboundExpressionEditorCreated { add { AddHandler(PivotGridControl.UnboundExpressionEditorCreatedEvent, value); } remove { RemoveHandler(PivotGridControl.UnboundExpressionEditorCreatedEvent, value); } }
	}
}
