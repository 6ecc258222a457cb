/*
 * Declares a logging call that takes a message, a severity level and a message id.
 */
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.MiddleTier {
    public interface ILogger {
        void Log(string message, LogLevel level, int messageId);
    }
}
