/*
 * Presents a dashboard title to WPF bindings by combining the title model with the overrides set
 * on the dashboard control. The constructor stores both sources and starts the title collapsed.
 * Update reads each control override through a virtual getter and falls back to the title model,
 * so subclasses can change any single value. MasterFilterValues decides whether filter values show
 * as a plain string or as a list of name/value items.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Printing;
using DevExpress.DashboardCommon.Service;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardTitleViewModelXpf : BindableBase, ITitleViewModel {
		readonly DashboardViewModelXpf _dashboardViewModel;
		readonly DashboardTitleViewModel _title;
		public object DashboardViewModel { get { return _dashboardViewModel; } }
		/// <summary>
		/// Returns an empty string instead of null when there is no title model.
		/// </summary>
		public string Title { get { return _title.Return(x => x.Text, () => string.Empty); } }
		public virtual object TitleContent { get; set; }
		public virtual DataTemplate TitleContentTemplate { get; set; }
		public virtual DataTemplateSelector TitleContentTemplateSelector { get; set; }
		public virtual HorizontalAlignment TitleAlignment { get; set; }
		public virtual Visibility Visibility { get; set; }
		public virtual object MasterFilterValues { get; set; }
		bool IncludeMasterFilterValues { get { return _title != null && _title.IncludeMasterFilterValues; } }
		/// <summary>
		/// Only a list of TitleMasterFilterValue counts as icon mode; a string or any other value
		/// uses the text form.
		/// </summary>
		bool IsFilterIcon { get { return MasterFilterValues is IList<TitleMasterFilterValue>; } }
		/// <summary>
		/// Both visibility flags are recalculated whenever MasterFilterValues changes. At most one
		/// of them is Visible, and both are collapsed when the title does not include master filter
		/// values.
		/// </summary>
		[DependsOnProperties("MasterFilterValues")]
		public virtual Visibility IsFilterStringVisible { get { return IncludeMasterFilterValues && !IsFilterIcon ? Visibility.Visible : Visibility.Collapsed; } }
		[DependsOnProperties("MasterFilterValues")]
		public virtual Visibility IsFilterIconVisible { get { return IncludeMasterFilterValues && IsFilterIcon ? Visibility.Visible : Visibility.Collapsed; } }
		protected DashboardViewModelXpf ViewModel { get { return _dashboardViewModel; } }
		public object Image {
			get {
				DashboardImageViewModel imageViewModel = _title.Return(x => x.LayoutModel.ImageViewModel, () => null);
				if(imageViewModel == null)
					return null;
				// Embedded base64 data wins over Url, so the view gets a byte array if data is
				// present and the URL string otherwise.
				if(!string.IsNullOrEmpty(imageViewModel.SourceBase64String))
					return Convert.FromBase64String(imageViewModel.SourceBase64String);
				return imageViewModel.Url;
			}
		}	 
		public DashboardTitleViewModelXpf(DashboardViewModelXpf dashboardViewModel, DashboardTitleViewModel title) {
			_dashboardViewModel = dashboardViewModel;
			_title = title;
			// Stays hidden until Update has run against a control.
			Visibility = Visibility.Collapsed;
		}
		public void Update() {
			// Without a control there is nothing to override, so the previous values are kept.
			if(ViewModel.DashboardControl == null)
				return;
			TitleContent = GetTitleContent();
			TitleContentTemplate = GetTitleContentTemplate();
			TitleContentTemplateSelector = GetTitleContentTemplateSelector();
			TitleAlignment = GetTitleAlignment();
			Visibility = GetTitleVisibility();
		}
		protected virtual HorizontalAlignment GetTitleAlignment() {
			if(ViewModel.DashboardControl.TitleAlignment != null)
				return ViewModel.DashboardControl.TitleAlignment.Value;
			// Any layout alignment other than Center maps to Left, and a missing title model gives
			// Center.
			return _title.Return(x => x.LayoutModel.Alignment == DashboardTitleAlignment.Center
							 ? HorizontalAlignment.Center
							 : HorizontalAlignment.Left, () => HorizontalAlignment.Center);
		}
		protected virtual object GetTitleContent() {
			// Custom content from the control replaces the plain title text entirely.
			return ViewModel.DashboardControl.TitleContent ?? Title;
		}
		protected virtual DataTemplate GetTitleContentTemplate() {
			return ViewModel.DashboardControl.TitleContentTemplate;
		}
		protected virtual DataTemplateSelector GetTitleContentTemplateSelector() {
			return ViewModel.DashboardControl.TitleContentTemplateSelector;
		}
		protected virtual Visibility GetTitleVisibility() {
			if(ViewModel.DashboardControl.TitleVisibility != null)
				return ViewModel.DashboardControl.TitleVisibility.Value;
			// With no control override, a missing title model also collapses the title.
			if(_title == null || !_title.Visible)
				return Visibility.Collapsed;
			return Visibility.Visible;
		}		
	}
	public class TitleMasterFilterValue {
		public string Name { get; private set; }
		public IList<string> Values { get; private set; }
		public TitleMasterFilterValue(DimensionFilterValues filterValue) {
			Name = filterValue.Name;
			// Values are formatted once, here, so later changes to the source filter are not
			// reflected.
			Values = ((IEnumerable<FormattableValue>)filterValue.Values).Select(val => val.FormatValue()).ToList();
		}
	}
}
