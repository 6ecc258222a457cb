/*
 * Supplies the data source wizard with connections from a name-keyed dictionary. Descriptions
 * reuse each key as its own display text, and lookups index the dictionary directly.
 */
using DevExpress.DataAccess.ConnectionParameters;
using DevExpress.DataAccess.Web;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.DashboardWeb {
	public class RuntimeConnectionStringProvider : IDataSourceWizardConnectionStringsProvider {
		public Dictionary<string, DataConnectionParametersBase> ConnectionParameters { get; set; }
		public RuntimeConnectionStringProvider(Dictionary<string, DataConnectionParametersBase> connectionParametres) {
			ConnectionParameters = connectionParametres;
		}
		public Dictionary<string, string> GetConnectionDescriptions() {
			return ConnectionParameters.Keys.ToDictionary(x => x, x => x);
		}
		public DataConnectionParametersBase GetDataConnectionParameters(string name) {
			// An unknown name throws KeyNotFoundException from the dictionary indexer.
			return ConnectionParameters[name];
		}
	}
}
