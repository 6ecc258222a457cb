// Stand-in for the web-controls library's callback event names that fragments 004 and 053 raise (written from those callers).
using System;

namespace DevExpress.Web {
    /// <summary>The argument of a client PerformCallback round trip: the string the client sent.</summary>
    public class CallbackEventArgsBase : EventArgs {
        public CallbackEventArgsBase(string parameter) { Parameter = parameter; }
        public string Parameter { get; private set; }
    }
    public delegate void CallbackEventHandlerBase(object sender, CallbackEventArgsBase e);
}
