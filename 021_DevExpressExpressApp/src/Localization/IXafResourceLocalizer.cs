/*
 * Lets a resource localizer be configured from the application model node and then returned to its
 * initial state.
 */
using DevExpress.ExpressApp.Model;
namespace DevExpress.ExpressApp.Localization {
	public interface IXafResourceLocalizer : IXafResourceManagerParametersProvider {
		void Setup(IModelApplication applicationNode);
		void Reset();
	}
}
