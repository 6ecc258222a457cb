/*
 * Exposes the same nine FilterPanelControlBase options as FilterPanelControlBaseStyle, for use in
 * triggers. Each is only a typed value accessor: getters call GetValue<T> with the dependency
 * property field and FilterPanelControlBase as owner, and setters call base.SetValue. There are no
 * _Source accessors and no GetTargetType override, so this class offers no way to give an option a
 * MarkupExtension. Property types and field names match the style class one for one, so keep both
 * lists in step when adding an option.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
	#region Filtering
	using FilterPanelControlBase=DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase;
	/// <summary>
	/// Derives from ControlTriggerExtension and adds no fields, so option values live wherever the
	/// base GetValue and SetValue keep them.
	/// </summary>
	public class FilterPanelControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		#region ActiveFilterInfo
		/// <summary>
		/// Carries the same description attribute as the style's ActiveFilterInfo, naming
		/// FilterPanelControlBase and the property as a string.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ActiveFilterInfo")]
		public DevExpress.Xpf.Core.CriteriaOperatorInfo ActiveFilterInfo {
			get { return this.GetValue<DevExpress.Xpf.Core.CriteriaOperatorInfo>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty, value); }
		}
		#endregion
		#region AllowFilterEditor
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowFilterEditor")]
		public bool AllowFilterEditor {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty, value); }
		}
		#endregion
		#region AllowMRUFilterList
		/// <summary>
		/// This bool option follows the same forwarding as the style class but has no _Source
		/// companion in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowMRUFilterList")]
		public bool AllowMRUFilterList {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty, value); }
		}
		#endregion
		#region ClearFilterCommand
		/// <summary>
		/// This class has no ClearFilterCommand_Source, so here a command is given only as an
		/// ICommand object.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ClearFilterCommand")]
		public System.Windows.Input.ICommand ClearFilterCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty, value); }
		}
		#endregion
		#region FilterPanelContent
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "FilterPanelContent")]
		public object FilterPanelContent {
			get { return this.GetValue<object>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty, value); }
		}
		#endregion
		#region IsCanEnableFilter
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsCanEnableFilter")]
		public bool IsCanEnableFilter {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty, value); }
		}
		#endregion
		#region IsFilterEnabled
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsFilterEnabled")]
		public bool IsFilterEnabled {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty, value); }
		}
		#endregion
		#region MRUFilters
		/// <summary>
		/// The same read-only collection type as in the style class; the generic argument of
		/// GetValue must match the property type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "MRUFilters")]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.Core.CriteriaOperatorInfo> MRUFilters {
			get { return this.GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.Core.CriteriaOperatorInfo>>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty, value); }
		}
		#endregion
		#region ShowFilterEditorCommand
		/// <summary>
		/// This is the last option. Its field, ShowFilterEditorCommandProperty, is the same one the
		/// style class uses.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ShowFilterEditorCommand")]
		public System.Windows.Input.ICommand ShowFilterEditorCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty, value); }
		}
		#endregion
	}
	#endregion
}
