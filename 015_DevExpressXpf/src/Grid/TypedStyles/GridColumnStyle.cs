/*
 * Exposes the grouping-related dependency properties of GridColumn as typed members of a style
 * whose target type is GridColumn. Each property comes as a pair. The value member's getter calls
 * GetValue with the GridColumn identifier and owner type, and its setter calls SetValue. The
 * _Source member, of type MarkupExtension, reads through GetSource_ and writes through SetSource
 * under the same identifier. Both halves of a pair therefore address one target property, one with
 * a literal value and the other with a markup extension in its place.
 */
using System;
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using Expression = System.Linq.Expressions.Expression;
using BindingExpression = System.Windows.Data.BindingExpression;
using MarkupExtension = System.Windows.Markup.MarkupExtension;
using DevExpress.Xpf.Grid;
using DevExpress.Utils;
using DevExpress.XtraGrid;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class GridColumnStyle : GridColumnBaseStyle {
		/// <summary>
		/// Reports GridColumn as the type this style applies to. Every accessor below also passes
		/// typeof(GridColumn) or a GridColumn identifier, so keep all of them in step with this
		/// return value.
		/// </summary>
		protected override Type GetTargetType() { return typeof(GridColumn); }
		/// <summary>
		/// The value is DefaultBoolean rather than bool, and the type argument to GetValue repeats
		/// that type; if the declared type changes, the type argument must change with it.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "AllowGrouping")]
		[System.ComponentModel.Category("Layout")]
		public DevExpress.Utils.DefaultBoolean AllowGrouping { get { return GetValue<DevExpress.Utils.DefaultBoolean>(GridColumn.AllowGroupingProperty, typeof(GridColumn)); } set { SetValue(GridColumn.AllowGroupingProperty, value); } }
		/// <summary>
		/// Markup counterpart of AllowGrouping. It uses the same AllowGroupingProperty, but through
		/// GetSource_ and SetSource, so a markup extension can supply the value instead of a
		/// literal.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[DXTypedStyleDescription(typeof(GridColumn), "AllowGrouping")]
		public System.Windows.Markup.MarkupExtension AllowGrouping_Source { get { return GetSource_(GridColumn.AllowGroupingProperty); } set { SetSource(GridColumn.AllowGroupingProperty, value); } }
		/// <summary>
		/// Browsable(false) hides GroupIndex from property grids, but it stays settable from code
		/// and XAML. For example, GroupIndex = 1 hands 1 to SetValue under
		/// GridColumn.GroupIndexProperty. Its _Source twin below carries the same attribute.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupIndex")]
		public int GroupIndex { get { return GetValue<int>(GridColumn.GroupIndexProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupIndexProperty, value); } }
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupIndex")]
		public System.Windows.Markup.MarkupExtension GroupIndex_Source { get { return GetSource_(GridColumn.GroupIndexProperty); } set { SetSource(GridColumn.GroupIndexProperty, value); } }
		/// <summary>
		/// GroupInterval is typed with the ColumnGroupInterval enum from DevExpress.XtraGrid, which
		/// is why that namespace is imported.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupInterval")]
		public DevExpress.XtraGrid.ColumnGroupInterval GroupInterval { get { return GetValue<DevExpress.XtraGrid.ColumnGroupInterval>(GridColumn.GroupIntervalProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupIntervalProperty, value); } }
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupInterval")]
		public System.Windows.Markup.MarkupExtension GroupInterval_Source { get { return GetSource_(GridColumn.GroupIntervalProperty); } set { SetSource(GridColumn.GroupIntervalProperty, value); } }
		/// <summary>
		/// The template and the selector below are separate dependency properties, each with its
		/// own value and _Source pair, so setting one leaves the other untouched.
		/// </summary>
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplate")]
		public System.Windows.DataTemplate GroupValueTemplate { get { return GetValue<System.Windows.DataTemplate>(GridColumn.GroupValueTemplateProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupValueTemplateProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplate")]
		public System.Windows.Markup.MarkupExtension GroupValueTemplate_Source { get { return GetSource_(GridColumn.GroupValueTemplateProperty); } set { SetSource(GridColumn.GroupValueTemplateProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector GroupValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(GridColumn.GroupValueTemplateSelectorProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupValueTemplateSelectorProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplateSelector")]
		public System.Windows.Markup.MarkupExtension GroupValueTemplateSelector_Source { get { return GetSource_(GridColumn.GroupValueTemplateSelectorProperty); } set { SetSource(GridColumn.GroupValueTemplateSelectorProperty, value); } }
		/// <summary>
		/// MergeWithPreviousGroup and its _Source pair carry no Category attribute, unlike their
		/// neighbours, so property grids list them under their default category.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "MergeWithPreviousGroup")]
		public bool MergeWithPreviousGroup { get { return GetValue<bool>(GridColumn.MergeWithPreviousGroupProperty, typeof(GridColumn)); } set { SetValue(GridColumn.MergeWithPreviousGroupProperty, value); } }
		[DXTypedStyleDescription(typeof(GridColumn), "MergeWithPreviousGroup")]
		public System.Windows.Markup.MarkupExtension MergeWithPreviousGroup_Source { get { return GetSource_(GridColumn.MergeWithPreviousGroupProperty); } set { SetSource(GridColumn.MergeWithPreviousGroupProperty, value); } }
		/// <summary>
		/// ShowGroupedColumn repeats the AllowGrouping shape: a DefaultBoolean value member plus a
		/// MarkupExtension source, both keyed on ShowGroupedColumnProperty.
		/// </summary>
		[System.ComponentModel.Category("Options View")]
		[DXTypedStyleDescription(typeof(GridColumn), "ShowGroupedColumn")]
		public DevExpress.Utils.DefaultBoolean ShowGroupedColumn { get { return GetValue<DevExpress.Utils.DefaultBoolean>(GridColumn.ShowGroupedColumnProperty, typeof(GridColumn)); } set { SetValue(GridColumn.ShowGroupedColumnProperty, value); } }
		[System.ComponentModel.Category("Options View")]
		[DXTypedStyleDescription(typeof(GridColumn), "ShowGroupedColumn")]
		public System.Windows.Markup.MarkupExtension ShowGroupedColumn_Source { get { return GetSource_(GridColumn.ShowGroupedColumnProperty); } set { SetSource(GridColumn.ShowGroupedColumnProperty, value); } }
	}
}
