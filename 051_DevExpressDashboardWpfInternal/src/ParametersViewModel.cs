/*
 * Backs the dashboard parameters panel: it lists the visible parameters of the control's
 * dashboard, wraps each in an editable item view model, and writes edited values back on Apply
 * before invalidating the dashboard's data. Item view models and the name lookup are built lazily
 * on first access and then cached. CanApply and CanReset compare edited values with current and
 * default values, and every property change on an item asks WPF to requery commands.
 */
using DevExpress.Dashboard.Localization;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardWpf;
using DevExpress.DataAccess;
using DevExpress.Mvvm;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.POCO;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Input;
using System.Windows;

namespace DevExpress.DashboardWpf.Internal {
	public class ParametersViewModel : ViewModelBase, IParametersViewModel {
		private IList<ParameterViewModel> itemViewModels;
		private ILookup<string, DashboardParameter> parametersLookUp;
		public virtual bool IsParametersVisible { get; set; }
		public bool IsParametersButtonVisible { get { return ViewModel.AllowParameters; } }
		DashboardViewModelXpf ViewModel { get; set; }
		public ParametersViewModel(DashboardViewModelXpf viewModel) {
			ViewModel = viewModel;
			ParameterModels = CreateParameterModels();
		}
		public virtual IEnumerable<DashboardParameterViewModel> ParameterModels { get; set; }
		[DependsOnProperties("ParameterModels")]
		public virtual IList<ParameterViewModel> ItemViewModels {
			get {
				// Built once; later reads return the cached list.
				if (itemViewModels == null)
						itemViewModels = GetItemViewModels();
				return itemViewModels;
			}
		}
		public ILookup<string, DashboardParameter> ParametersLookUp {
			get {
				if (parametersLookUp == null)
						parametersLookUp = GetParametersLookUp();
				return parametersLookUp;
			}
		}
		public virtual void Update() {
			RaisePropertyChanged("IsParametersButtonVisible");
		}
		public void ShowParameters() {
			IsParametersVisible = true;
		}
		IEnumerable<DashboardParameterViewModel> CreateParameterModels() {
			// Yields an empty sequence when the control or its dashboard is null, and keeps only
			// visible parameters.
			return ViewModel.DashboardControl.With(x => x.Dashboard).Return(x => x.GetParameterViewModels(ViewModel.DashboardControl.Dashboard).Where(y => y.Visible), Enumerable.Empty<DashboardParameterViewModel>);
		}
		internal IEnumerable<ParameterValueViewModel> LoadValues(DynamicListLookUpSettings settings) {
			return ViewModel.XpfDataService.GetParameterValues(settings.DataSourceName, typeof(string), settings);
		}
		internal ParameterLookUpSettings GetLookUpSetting(string name) {
			// Takes the first parameter of that name; a name absent from the dashboard makes First
			// throw.
			return ParametersLookUp[name].First().LookUpSettings;
		}
		public virtual System.Windows.DataTemplate SelectTemplate(ParametersTemplateSelector selector, object parameterViewModel) {
			// Lookup settings take precedence over the parameter type, so a parameter that has
			// them gets the list template even if it is a bool or a date.
			var viewModel = (ParameterViewModel)parameterViewModel;
			if (GetLookUpSetting(viewModel.Name) != null)
				return selector.ListTemplate;
			if (viewModel.Model.Type == ParameterType.Bool)
				return selector.BooleanTemplate;
			if (viewModel.Model.Type == ParameterType.DateTime)
				return selector.DateTimeTemplate;
			if (viewModel.Model.Type == ParameterType.Float)
				return selector.FloatingTemplate;
			if (viewModel.Model.Type == ParameterType.Guid)
				return selector.GuidTemplate;
			if (viewModel.Model.Type == ParameterType.Integer)
				return selector.IntegerTemplate;
			return selector.SimpleTemplate;
		}
		public virtual void Apply() {
			// Each edited value is written to the first dashboard parameter with the same name;
			// then data is reloaded and the panel is closed through Cancel.
			ItemViewModels.ForEach(viewModel => ((Parameter)ParametersLookUp[viewModel.Name].First()).Value = viewModel.Value);
			ViewModel.DashboardControl.InvalidateData();
			Cancel();
		}
		public virtual void Cancel() {
			IsParametersVisible = false;
		}
		public virtual bool CanApply() {
			return ItemViewModels.Any(viewModel => !Compare(viewModel.Value, ((Parameter)ParametersLookUp[viewModel.Name].First()).Value));
		}
		bool Compare(object value1, object value2) {
			// Sequences are compared element by element, but the cast to IEnumerable<object>
			// succeeds only for reference-type elements, so two separate int lists with the same
			// items count as different.
			if (Equals(value1, value2))
				return true;
			var enumerableValue1 = value1 as IEnumerable<object>;
			var enumerableValue2 = value2 as IEnumerable<object>;
			if (enumerableValue1 == null || enumerableValue2 == null)
				return false;
			return enumerableValue1.SequenceEqual(enumerableValue2);
		}
		public virtual void Reset() {
			// Pairs models and item view models by position, which matches because the items were
			// built from ParameterModels in order.
			ParameterModels.ForEach((x, i) => ItemViewModels[i].Value = x.DefaultValue);
		}
		public virtual bool CanReset() {
			// True when any item's value differs from its model's default.
			return ParameterModels.Zip(ItemViewModels, (model, parameter) => Compare(parameter.Value, model.DefaultValue)).Any(x => !x);
		}
		protected virtual IList<ParameterViewModel> GetItemViewModels() {
			return ParameterModels.Select(x => CreateItemViewModel(x)).ToList();
		}
		protected virtual ILookup<string, DashboardParameter> GetParametersLookUp() {
			return ViewModel.DashboardControl.Dashboard.Parameters.ToLookup(x => ((Parameter)x).Name);
		}
		void ViewModel_PropertyChanged(object sender, PropertyChangedEventArgs e) {
			// Any item property change makes WPF re-evaluate command availability.
			CommandManager.InvalidateRequerySuggested();
		}
		ParameterViewModel CreateItemViewModel(DashboardParameterViewModel x) {
			ParameterViewModel itemViewModel = ViewModelSource.Create(() => new ParameterViewModel(this, x));
			itemViewModel.PropertyChanged += ViewModel_PropertyChanged;
			return itemViewModel;
		}
	}
}
