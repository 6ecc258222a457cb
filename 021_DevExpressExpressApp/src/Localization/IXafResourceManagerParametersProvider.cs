/*
 * Exposes one parameter set, which the localizer interfaces inherit.
 */
namespace DevExpress.ExpressApp.Localization {
	public interface IXafResourceManagerParametersProvider {
		IXafResourceManagerParameters XafResourceManagerParameters { get; }
	}
}
