/*
 * Registers the data sources, parameters and other view-model entries of one window under the
 * "$model" root, so client bindings can refer to them by id. Registration is idempotent: a second
 * call with the same id or name returns the entry made first.
 */
using DevExpress.ExpressApp.Mobile.MobileModel;
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.ExpressApp.Mobile {
    public class ViewModelManager : ClientModelManager
    {
        public ViewModelManager()
            : base("$model") {
            DataSources = new Dictionary<string, DevExpress.ExpressApp.Mobile.MobileModel.DataSource>();
        }

        /// <summary>
        /// The store passed on a repeat call for an existing id is ignored.
        /// </summary>
        public DataSource RegisterDataSource(string id, object store) {
            if (!DataSources.ContainsKey(id)) {
                var dataSource = new DataSource() { Id = id, Store = store };

                DataSources.Add(id, dataSource);
            }
            return DataSources[id];
        }
     

        /// <summary>
        /// A name already registered as a non-Parameter property makes the final cast throw
        /// InvalidCastException. A given dataStore sets Type even on an existing parameter.
        /// </summary>
        public Parameter RegisterParameter(string name, DataStore dataStore = null) {
            if (name.Contains('.')) {
                throw new ArgumentException("Name shouldn't contain dots.");
            }
            ModelProperty prop;
            if (!Properties.TryGetValue(name, out prop)) {
                prop = new Parameter { Name = name };
                Properties.Add(name, prop);
            }

            if (dataStore != null) {
                prop.Type = dataStore.Id;
            }
            return (Parameter)prop;
        }

        public string BindToDataSource(string dataSourceId) {
            // For example, "Orders" becomes "$model.Orders".
            return "$model." + dataSourceId;
        }

        public Dictionary<string, DataSource> DataSources { get; private set; }
    }

}
