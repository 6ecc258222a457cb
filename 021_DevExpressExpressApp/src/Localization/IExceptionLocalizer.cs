/*
 * Declares how an exception message is looked up by message id and error number, optionally filled
 * with format arguments.
 */
namespace DevExpress.ExpressApp.Localization {
	public interface IExceptionLocalizer : IXafResourceLocalizer, IXafResourceManagerParametersProvider {
		string GetExceptionMessage(string messageId, int errorNumber);
		string GetExceptionMessage(string messageId, int errorNumber, params object[] args);
	}
}
