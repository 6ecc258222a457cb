/*
 * Declares a sink that writes a message together with a level and a numeric event id.
 */
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.MiddleTier {
    public interface ILogWriter {
        void WriteEntry(string message, LogLevel level, int eventId);
    }
}
