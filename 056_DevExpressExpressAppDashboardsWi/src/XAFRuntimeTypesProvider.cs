/*
 * Feeds the dashboard designer's type lists from the running application rather than from a
 * solution. The entry assembly is reported as the active project, and its types are the persistent
 * XAF types that DashboardsVisibleTypesProvider marks as visible. Assembly lookups, output paths
 * and solution assembly names all come back null or empty.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

using DevExpress.ExpressApp;
using DevExpress.Entity.ProjectModel;
using DevExpress.ExpressApp.Entity;
using DevExpress.ExpressApp.DC;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public class XAFRuntimeTypesProvider : SolutionTypesProviderBase {
		private List<Type> typeList;

		protected override string GetActiveProjectAssemblyFullName() {
			// GetEntryAssembly can return null, for example when the process was started from
			// unmanaged code, and the name is then null.
			var assembly = Assembly.GetEntryAssembly();
			if(assembly != null) {
				return assembly.FullName;
			}
			return null;
		}
		protected override IEnumerable<Type> GetActiveProjectTypes() {
			// The list is built on the first request and cached, so persistent types registered
			// later are not included.
			if(typeList == null) {
				CreateTypeList();
			}
			return typeList;
		}
		protected override IDXAssemblyInfo GetAssemblyCore(string assemblyName) {
			return null;
		}
		protected override string GetOutputDir() {
			return null;
		}
		protected override string[] GetProjectOutputs() {
			return null;
		}
		protected override IEnumerable<string> GetSolutionAssemblyFullNames() {
			return Enumerable.Empty<string>();
		}
		private void CreateTypeList() {
			typeList = new List<Type>();
			foreach(ITypeInfo typeInfo in XafTypesInfo.Instance.PersistentTypes) {
				if(DashboardsVisibleTypesProvider.IsTypeVisibleInDashboards(typeInfo)) {
					typeList.Add(typeInfo.Type);
				}
			}
		}
	}
}
