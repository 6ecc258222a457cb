/*
 * Bundles what a resource manager needs: the model it reads, a group path, a resource name, an
 * item prefix and name filter, the source assembly and an XML localizer.
 */
using System;
using System.Reflection;
using DevExpress.ExpressApp.Model;
namespace DevExpress.ExpressApp.Localization {
	public interface IXafResourceManagerParameters {
		IModelApplication ModelApplication { get; set; }
		string[] LocalizationGroupPath { get; }
		string LocalizationResourceName { get; }
		string ResourceItemPrefix { get; }
		Assembly LocalizationResourceAssembly { get; }
		IXmlResourceLocalizer XmlResourceLocalizer { get; }
		Predicate<string> ResourceItemNameFilter { get; }
	}
}
