/*
 * A view model for one dashboard parameter that wraps its model and starts with the model's
 * default value. It exposes the parameter's name, a display name, and a list of selectable values.
 * That list is built once, on first read, from either dynamically loaded lookup values or the
 * model's own values.
 */
using System;
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal {
    public class ParameterViewModel : ViewModelBase {
        /// <summary>
        /// A Lazy is used, so GetValues runs only on the first read of Values and the result is
        /// cached. Later changes to lookup settings do not refresh it.
        /// </summary>
        Lazy<IEnumerable<ParameterValueViewModel>> values;
        ParametersViewModel MainModel { get; set; }
        public ParameterViewModel(ParametersViewModel parametersViewModel, DashboardParameterViewModel model) {
            MainModel = parametersViewModel;
            Model = model;
            Value = model.DefaultValue;
            values = new Lazy<IEnumerable<ParameterValueViewModel>>(() => { return GetValues(); });
        }
        public string Name
        {
            get { return Model.Name; }
        }
        public string DisplayName
        {
            // Only a null Description falls back to Name; an empty Description is shown as is.
            get { return Model.Description ?? Name; }
        }
        public DashboardParameterViewModel Model { get; set; }
        public virtual object Value { get; set; }
        public IEnumerable<ParameterValueViewModel> Values { get { return values.Value; } }
        IEnumerable<ParameterValueViewModel> GetValues() {
            // The `as` cast yields null unless the parameter's lookup setting is a
            // DynamicListLookUpSettings. Return then takes the fallback and uses the model's
            // static Values; otherwise it asks the parent model to load values for those settings.
            return (MainModel.GetLookUpSetting(Name) as DynamicListLookUpSettings).Return(x => MainModel.LoadValues(x), () => Model.Values);
        }
    }
}
