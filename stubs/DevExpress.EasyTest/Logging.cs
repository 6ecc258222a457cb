// Stand-in for the UI-test framework's logger, tracer and view-capture helpers used by 052's TestExecutor.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

namespace DevExpress.EasyTest.Framework.Loggers {
    /// <summary>Writes the run's events to Output and keeps the state of the current test.</summary>
    public class Logger {
        static readonly Logger instance = new Logger();
        readonly object sync = new object();
        readonly List<string> currentLog = new List<string>();
        string currentTest;

        public static Logger Instance { get { return instance; } }
        public TextWriter Output { get; set; } = Console.Out;
        public TestState TestState { get; private set; }
        public IList<string> CurrentLog { get { lock(sync) return currentLog.ToArray(); } }
        public int SavedViewCount { get; private set; }

        void Write(string text) {
            lock(sync) {
                currentLog.Add(text);
                Output.WriteLine(text);
            }
        }

        public void RunBatch(string[] testsScriptFileNames) {
            Write(string.Format("Batch of {0} test(s)", testsScriptFileNames.Length));
        }

        public void StartLog(string testName, string scriptFileName) {
            lock(sync) {
                currentLog.Clear();
                currentTest = testName;
                TestState = TestState.Passed;
                SavedViewCount = 0;
            }
            Write(string.Format("Test {0} started ({1})", testName, scriptFileName));
        }

        public void ClearCurrentTestLog() {
            lock(sync) {
                currentLog.Clear();
                TestState = TestState.Passed;
            }
            Write(string.Format("Test {0}: log cleared, repeating", currentTest));
        }

        public void EndLog(string testName) {
            Write(string.Format("Test {0} finished: {1}", testName, TestState));
        }

        public void AddMessage(string message) {
            Write(message);
        }

        public void Exception(Exception exception) {
            EasyTestException easyTestException = exception as EasyTestException;
            lock(sync) {
                if(exception is WarningException) {
                    if(TestState == TestState.Passed) TestState = TestState.Warning;
                } else {
                    TestState = TestState.Failed;
                }
            }
            string position = easyTestException != null && easyTestException.PositionInScript != null ? " at " + easyTestException.PositionInScript : "";
            string kind = exception is WarningException ? "Warning" : "Error";
            Write(string.Format("{0}{1}: {2}", kind, position, exception.Message));
        }

        public void ApplicationStarting(string applicationName) { Write("Application " + applicationName + " starting"); }
        public void ApplicationStarted(string applicationName) { Write("Application " + applicationName + " started"); }
        public void ApplicationFinished(string applicationName) { Write("Application " + applicationName + " finished"); }
        public void FinishIgnoredApplication(string applicationName) {
            lock(sync) {
                if(TestState == TestState.Passed) TestState = TestState.Ignored;
            }
            Write("Application " + applicationName + " ignored");
        }

        public void SaveApplicationViews(IEnumerable<ApplicationView> views) {
            List<ApplicationView> list = views.ToList();
            lock(sync) SavedViewCount += list.Count;
            Write(string.Format("{0} application view(s) saved: {1}", list.Count, string.Join(", ", list.Select(v => v.Name))));
        }
    }
}

namespace DevExpress.EasyTest.Framework.Utils {
    /// <summary>Trace of the executor's own steps; GetTestExecutorLog returns it as a view.</summary>
    public class EasyTestTracer {
        static readonly EasyTestTracer tracer = new EasyTestTracer();
        readonly StringBuilder text = new StringBuilder();
        public static EasyTestTracer Tracer { get { return tracer; } }
        public void LogText(string line) {
            lock(text) text.AppendLine(DateTime.Now.ToString("HH:mm:ss.fff") + " " + line);
        }
        internal string GetText() {
            lock(text) return text.ToString();
        }
    }

    public static class EasyTestLogTraceListener {
        public static IEnumerable<ApplicationView> GetTestExecutorLog() {
            string text = EasyTestTracer.Tracer.GetText();
            if(text.Length == 0)
                return new ApplicationView[0];
            return new[] { new ApplicationView("TestExecutor.log", new MemoryStream(Encoding.UTF8.GetBytes(text))) };
        }
    }

    /// <summary>A view of a window; with no window handle (IntPtr.Zero) there is no picture to take, so the view is empty.</summary>
    public static class ImageHelper {
        public static ApplicationView CreateApplicationView(IntPtr windowHandle) {
            if(windowHandle == IntPtr.Zero)
                return new ApplicationView("Screen", null);
            return new ApplicationView("Window " + windowHandle.ToString(), new MemoryStream());
        }
    }

    /// <summary>Reads the tested application's own log file, named by its LogFileName parameter.</summary>
    public class ApplicationLogHelper {
        readonly string logFileName;
        public ApplicationLogHelper(string logFileName) {
            this.logFileName = logFileName;
        }
        public ApplicationView GetApplicationLog() {
            if(string.IsNullOrEmpty(logFileName) || !File.Exists(logFileName))
                return new ApplicationView("Application log", null);
            return new ApplicationView(Path.GetFileName(logFileName), new MemoryStream(File.ReadAllBytes(logFileName)));
        }
    }
}
