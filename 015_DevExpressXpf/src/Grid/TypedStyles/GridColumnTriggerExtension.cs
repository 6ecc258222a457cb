/*
 * Offers the grouping-related GridColumn dependency properties as typed members of a trigger
 * extension. Each getter calls GetValue with a GridColumn identifier and the owner type, and each
 * setter calls SetValue under that identifier. Unlike GridColumnStyle, this class declares no
 * _Source members and no GetTargetType override. It also adds ActualAllowGrouping,
 * ActualGroupValueTemplateSelector, GroupLevel and IsGrouped, which the style does not expose.
 */
using System.Windows;
using System.Windows.Controls;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Grid;

namespace DevExpress.Xpf.Grid.TypedStyles {
	public class GridColumnTriggerExtension : GridColumnBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(GridColumn), "AllowGrouping")]
		[System.ComponentModel.Category("Layout")]
		public DevExpress.Utils.DefaultBoolean AllowGrouping { get { return GetValue<DevExpress.Utils.DefaultBoolean>(GridColumn.AllowGroupingProperty, typeof(GridColumn)); } set { SetValue(GridColumn.AllowGroupingProperty, value); } }
		/// <summary>
		/// GroupIndex is an int here, as it is in the style. For example, GroupIndex = 0 passes 0
		/// to SetValue under GridColumn.GroupIndexProperty, the same identifier the style uses.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupIndex")]
		public int GroupIndex { get { return GetValue<int>(GridColumn.GroupIndexProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupIndexProperty, value); } }
		/// <summary>
		/// The getter's type argument, ColumnGroupInterval, must match the declared property type;
		/// it comes from DevExpress.XtraGrid even though that namespace is not imported here.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "GroupInterval")]
		[System.ComponentModel.Category("Data")]
		public DevExpress.XtraGrid.ColumnGroupInterval GroupInterval { get { return GetValue<DevExpress.XtraGrid.ColumnGroupInterval>(GridColumn.GroupIntervalProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupIntervalProperty, value); } }
		[System.ComponentModel.Category("Appearance ")]
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplate")]
		public System.Windows.DataTemplate GroupValueTemplate { get { return GetValue<System.Windows.DataTemplate>(GridColumn.GroupValueTemplateProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupValueTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(GridColumn), "GroupValueTemplateSelector")]
		[System.ComponentModel.Category("Appearance ")]
		public System.Windows.Controls.DataTemplateSelector GroupValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(GridColumn.GroupValueTemplateSelectorProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupValueTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(GridColumn), "MergeWithPreviousGroup")]
		public bool MergeWithPreviousGroup { get { return GetValue<bool>(GridColumn.MergeWithPreviousGroupProperty, typeof(GridColumn)); } set { SetValue(GridColumn.MergeWithPreviousGroupProperty, value); } }
		[System.ComponentModel.Category("Options View")]
		[DXTypedStyleDescription(typeof(GridColumn), "ShowGroupedColumn")]
		public DevExpress.Utils.DefaultBoolean ShowGroupedColumn { get { return GetValue<DevExpress.Utils.DefaultBoolean>(GridColumn.ShowGroupedColumnProperty, typeof(GridColumn)); } set { SetValue(GridColumn.ShowGroupedColumnProperty, value); } }
		/// <summary>
		/// ActualAllowGrouping is a plain bool, while AllowGrouping above is DefaultBoolean. The
		/// two name different dependency properties, so each is read and set on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "ActualAllowGrouping")]
		public bool ActualAllowGrouping { get { return GetValue<bool>(GridColumn.ActualAllowGroupingProperty, typeof(GridColumn)); } set { SetValue(GridColumn.ActualAllowGroupingProperty, value); } }
		/// <summary>
		/// ActualGroupValueTemplateSelector relates to GroupValueTemplateSelector in the same way:
		/// it has the same DataTemplateSelector type but its own identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "ActualGroupValueTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ActualGroupValueTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(GridColumn.ActualGroupValueTemplateSelectorProperty, typeof(GridColumn)); } set { SetValue(GridColumn.ActualGroupValueTemplateSelectorProperty, value); } }
		/// <summary>
		/// GroupLevel and IsGrouped, like the Actual members, appear only in this trigger extension
		/// and not in GridColumnStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(GridColumn), "GroupLevel")]
		public int GroupLevel { get { return GetValue<int>(GridColumn.GroupLevelProperty, typeof(GridColumn)); } set { SetValue(GridColumn.GroupLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(GridColumn), "IsGrouped")]
		public bool IsGrouped { get { return GetValue<bool>(GridColumn.IsGroupedProperty, typeof(GridColumn)); } set { SetValue(GridColumn.IsGroupedProperty, value); } }
	}
}
