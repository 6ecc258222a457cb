/*
 * Adds to a resource localizer a call that returns its resources as an XML document.
 */
using System.Xml;
namespace DevExpress.ExpressApp.Localization {
	public interface IXmlResourceLocalizer : IXafResourceLocalizer, IXafResourceManagerParametersProvider {
		XmlDocument GetXmlResources();
	}
}
