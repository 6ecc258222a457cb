/*
 * Gives FilterPanelControlBase a typed style class with nine options. Each option has a typed
 * value accessor and a _Source accessor that takes a MarkupExtension, both keyed on the same
 * dependency property field of FilterPanelControlBase. Getters call GetValue<T> with that field
 * and FilterPanelControlBase as owner type, and setters call base.SetValue. The _Source accessors
 * go through GetSource_ and SetSource. Unlike FilterControlStyle, no member carries a Category
 * attribute, no event is exposed, and the class holds no fields.
 */
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
	#region Filtering
	using FilterPanelControlBase=DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase;
	/// <summary>
	/// Uses the same ControlStyle base as FilterControlStyle.
	/// FilterPanelControlBaseTriggerExtension repeats its value accessors but without the source
	/// accessors.
	/// </summary>
	public class FilterPanelControlBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Returns FilterPanelControlBase, which is also the owner type every getter below passes;
		/// keep the two in step.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase); }
		#region ActiveFilterInfo
		/// <summary>
		/// Typed as CriteriaOperatorInfo from the Core namespace, not as the raw CriteriaOperator
		/// used by FilterControlStyle.FilterCriteria.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ActiveFilterInfo")]
		public DevExpress.Xpf.Core.CriteriaOperatorInfo ActiveFilterInfo {
			get { return this.GetValue<DevExpress.Xpf.Core.CriteriaOperatorInfo>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty, value); }
		}
		/// <summary>
		/// Source form of ActiveFilterInfo. A MarkupExtension given here targets
		/// ActiveFilterInfoProperty, the same field the value setter uses.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ActiveFilterInfo")]
		public System.Windows.Markup.MarkupExtension ActiveFilterInfo_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ActiveFilterInfoProperty, value); } }
		#endregion
		#region AllowFilterEditor
		/// <summary>
		/// The four bool options here are AllowFilterEditor, AllowMRUFilterList, IsCanEnableFilter
		/// and IsFilterEnabled. They read through GetValue&lt;bool&gt;, so callers get a bool and
		/// never null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowFilterEditor")]
		public bool AllowFilterEditor {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowFilterEditor")]
		public System.Windows.Markup.MarkupExtension AllowFilterEditor_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowFilterEditorProperty, value); } }
		#endregion
		#region AllowMRUFilterList
		/// <summary>
		/// This flag and the MRUFilters list further down are separate properties, and the style
		/// does nothing to tie one to the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowMRUFilterList")]
		public bool AllowMRUFilterList {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "AllowMRUFilterList")]
		public System.Windows.Markup.MarkupExtension AllowMRUFilterList_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.AllowMRUFilterListProperty, value); } }
		#endregion
		#region ClearFilterCommand
		/// <summary>
		/// Typed as ICommand, so any command implementation can be assigned. The setter stores it
		/// under ClearFilterCommandProperty and never executes it or checks CanExecute.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ClearFilterCommand")]
		public System.Windows.Input.ICommand ClearFilterCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ClearFilterCommand")]
		public System.Windows.Markup.MarkupExtension ClearFilterCommand_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ClearFilterCommandProperty, value); } }
		#endregion
		#region FilterPanelContent
		/// <summary>
		/// Typed as object, so anything from a string to a visual element type-checks here; the
		/// style performs no type check.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "FilterPanelContent")]
		public object FilterPanelContent {
			get { return this.GetValue<object>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "FilterPanelContent")]
		public System.Windows.Markup.MarkupExtension FilterPanelContent_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.FilterPanelContentProperty, value); } }
		#endregion
		#region IsCanEnableFilter
		/// <summary>
		/// A bool stored under IsCanEnableFilterProperty with the usual value and source pair.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsCanEnableFilter")]
		public bool IsCanEnableFilter {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsCanEnableFilter")]
		public System.Windows.Markup.MarkupExtension IsCanEnableFilter_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsCanEnableFilterProperty, value); } }
		#endregion
		#region IsFilterEnabled
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsFilterEnabled")]
		public bool IsFilterEnabled {
			get { return this.GetValue<bool>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			// The setter writes under IsFilterEnabledProperty, the same field the getter and
			// IsFilterEnabled_Source use.
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "IsFilterEnabled")]
		public System.Windows.Markup.MarkupExtension IsFilterEnabled_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.IsFilterEnabledProperty, value); } }
		#endregion
		#region MRUFilters
		/// <summary>
		/// Typed as ReadOnlyObservableCollection of CriteriaOperatorInfo. Consumers can observe
		/// changes but cannot add or remove items through this reference. A different list is
		/// supplied only by assigning a whole collection.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "MRUFilters")]
		public System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.Core.CriteriaOperatorInfo> MRUFilters {
			// The generic argument to GetValue spells out the full collection type because
			// GetValue<T> returns T and must match the property type.
			get { return this.GetValue<System.Collections.ObjectModel.ReadOnlyObservableCollection<DevExpress.Xpf.Core.CriteriaOperatorInfo>>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "MRUFilters")]
		public System.Windows.Markup.MarkupExtension MRUFilters_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.MRUFiltersProperty, value); } }
		#endregion
		#region ShowFilterEditorCommand
		/// <summary>
		/// The second ICommand option. Like ClearFilterCommand, it is only stored and returned here
		/// and never run by the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ShowFilterEditorCommand")]
		public System.Windows.Input.ICommand ShowFilterEditorCommand {
			get { return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty, typeof(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase)); }
			set { base.SetValue(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty, value); }
		}
		/// <summary>
		/// Source form keyed by ShowFilterEditorCommandProperty, for example to bind the command
		/// rather than assign an instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FilterPanelControlBase), "ShowFilterEditorCommand")]
		public System.Windows.Markup.MarkupExtension ShowFilterEditorCommand_Source { get { return GetSource_(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty); }
			set { SetSource(DevExpress.Xpf.Editors.Filtering.FilterPanelControlBase.ShowFilterEditorCommandProperty, value); } }
		#endregion
	}
	#endregion
}
