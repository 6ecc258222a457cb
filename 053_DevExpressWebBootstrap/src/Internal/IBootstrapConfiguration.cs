/*
 * Read-only contract supplying a Bootstrap mode, an icon set and a legacy client API flag.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapConfiguration {
		BootstrapMode BootstrapMode { get; }
		BootstrapIconSet BootstrapIconSet { get; }
		bool UseLegacyClientAPI { get; }
	}
}
