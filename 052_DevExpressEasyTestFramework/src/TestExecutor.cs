/*
 * Runs script-driven application tests. Each script names one or more applications, and each
 * application gets its own thread. That thread loads the script for the application, drops and
 * restores the configured databases, and starts the application through an adapter. It then
 * executes the script's commands on an STA thread that is bounded by a time limit. Application
 * threads start in packs of Options.SimultaneouslyRunningApplicationsCount, and each pack is
 * joined before the next one starts. The threads share the isAborted flag, the current command
 * position, the threadExceptions dictionary and Options.ActionsMapCore, and they report everything
 * through the Logger singleton and the public events.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net.Sockets;
using System.Security.Principal;
using System.Threading;
using DevExpress.EasyTest.Framework.Commands;
using DevExpress.EasyTest.Framework.Loggers;
using DevExpress.EasyTest.Framework.Utils;

namespace DevExpress.EasyTest.Framework {
    public class TestExecutor {
        /// <summary>
        /// Every later step reads its applications, databases, aliases, timeouts and concurrency
        /// count from these options.
        /// </summary>
        public TestExecutor(Options options) {
            Options = options;
        }

        /// <summary>
        /// Scripts run one after another on the calling thread. Exceptions raised while a test runs
        /// are logged inside RunTestCore, so a failing script is reported and the loop moves on to
        /// the next one.
        /// </summary>
        public void RunBatch(string[] testsScriptFileNames) {
            Logger.Instance.RunBatch(testsScriptFileNames);

            foreach(var scriptFileName in testsScriptFileNames) {
                RunTest(scriptFileName);
            }
        }

        /// <summary>
        /// The file source is rooted at the script's directory, and the script is then looked up by
        /// bare file name. A script that does not exist is skipped silently: nothing is logged and
        /// no events are raised.
        /// </summary>
        public void RunTest(string testScriptFileName) {
            string fileName = Path.GetFileName(testScriptFileName);
            string workingDirectory = Path.GetDirectoryName(testScriptFileName);
            var source = CreateFileSource(workingDirectory);
            if(source.Exists(fileName))
                RunTestCore(fileName, workingDirectory, source);
        }

        /// <summary>
        /// This only sets a flag. Nothing running is interrupted. The flag is checked before each
        /// application thread is created and before each command, so the test stops at the next
        /// such check with a "Test(s) aborted" warning. It also suppresses the warning retry.
        /// </summary>
        public void AbortTest() {
            isAborted = true;
        }

        protected Options Options { get; private set; }
        /// <summary>
        /// When true, FailedToJoinTestScript waits without a time limit, just as it does when a
        /// debugger is attached.
        /// </summary>
        public bool IsDebugging { get; set; }

        /// <summary>
        /// This is set before every command so that the timeout warning can name the script
        /// position that was running. It is one field shared by all application threads, so when
        /// several run at once it holds the position most recently set by any of them.
        /// </summary>
        PositionInScript currentExecutedCommandStartPosition;
        bool isAborted;

        /// <summary>
        /// Exceptions are caught here so that none escapes the thread body. They are stored under
        /// the application name for RunTestCore to log after the joins. TryAdd keeps only the first
        /// exception stored for a given name.
        /// </summary>
        void ThreadExecutor(string applicationName, Action method) {
            try {
                if(method != null)
                    method();
            }
            catch(Exception ex) {
                threadExceptions.TryAdd(applicationName, ex);
            }
        }

        void RunTestCore(string scriptFileName, string workingDirectory, IFileSource fileSource) {
            string testName = Path.GetFileNameWithoutExtension(scriptFileName);
            // The flag is reset per test, so an abort requested during an earlier script in a
            // batch does not carry over.
            isAborted = false;
            currentExecutedCommandStartPosition = new PositionInScript(1, null, null);
            try {
                // This can throw a WarningException when the process lacks administrator rights.
                // The catch below logs it, and the finally block still ends the log.
                OnTestStarted(testName, scriptFileName);

                // These are the application names declared in the script. Each name must be a key
                // of Options.Applications, which RunApplicationTest indexes.
                string[] applicationNames = ScriptParser.GetApplicationNames(scriptFileName, fileSource);
                if(applicationNames.Length == 0)
                    throw new TestException("A test script must have at least one application to be tested defined.", new PositionInScript(1, null, null));

                // Threads are only created in this loop. None starts until the packing loop below,
                // so an abort or exception here means no application has run.
                List<Thread> appThreadList = new List<Thread>();
                foreach(string applicationName in applicationNames) {
                    if(isAborted)
                        throw new WarningException("Test(s) aborted");
                    // The loop variable is copied into a local that the thread body captures.
                    string localApplicationName = applicationName;
                    var appThread = new Thread(delegate () {
                        ThreadExecutor(applicationName, () =>
                        {
                            // ActionsMapCore is shared Options state, so it is rebuilt for this
                            // application when its thread starts.
                            lock(actionsMapLock) {
                                // The lock is needed because the threads in one pack start
                                // together and share this single map. It is cleared and refilled
                                // with only the entries whose AppName matches this application.
                                Options.ActionsMapCore.Clear();
                                if(Options.ActionsMap.Count > 0) {
                                    foreach(var ac in Options.ActionsMap) {
                                        if(ac.AppName == localApplicationName)
                                            Options.ActionsMapCore.Add(ac.OldAction, ac);
                                    }
                                }
                            }
                            TestState testState = RunApplicationTest(scriptFileName, workingDirectory, fileSource, localApplicationName);
                            // A Warning result is retried once, after the current test log is
                            // cleared. The second run's state is not checked again.
                            if(testState == TestState.Warning && Options.RepeatWarningTest && !isAborted) {
                                Logger.Instance.ClearCurrentTestLog();
                                RunApplicationTest(scriptFileName, workingDirectory, fileSource, localApplicationName);
                            }
                        });
                    });
                    // RunApplicationTest copies this name onto the command thread and the
                    // view-logging thread, so their traces identify the application.
                    appThread.Name = applicationName;
                    appThreadList.Add(appThread);
                }
                // The loop assumes a positive count. For example, with 5 threads and a count of 2,
                // i takes the values 0, 2 and 4, which gives the packs {0,1}, {2,3} and {4}.
                for(int i = 0; i < appThreadList.Count; i += Options.SimultaneouslyRunningApplicationsCount) {
                    List<Thread> pack = new List<Thread>();
                    for(int j = i; j < i + Options.SimultaneouslyRunningApplicationsCount; j++) {
                        if(j < appThreadList.Count)
                            pack.Add(appThreadList[j]);
                    }
                    // The whole pack is started before any thread is joined. The next pack
                    // therefore waits for the slowest application in this one.
                    foreach(Thread t in pack)
                        t.Start();
                    foreach(Thread t in pack)
                        t.Join();
                }
            } catch(Exception ex) {
                // This catches setup failures such as the missing-rights check, an empty
                // application list or an abort during thread creation.
                Logger.Instance.Exception(ex);
            } finally {
                // This runs after all joins, or after a setup failure. It logs each application's
                // stored exception under an explanatory message.
                if(!threadExceptions.IsEmpty) {
                    foreach(var item in threadExceptions) {
                        Logger.Instance.AddMessage(string.Format("The application {0} throws exception.", item.Key));
                        Logger.Instance.Exception(item.Value);
                    }
                    // The dictionary is cleared so that the next script in a batch does not log
                    // these exceptions again.
                    threadExceptions.Clear();
                }
                // This runs in the finally block, so EndLog and TestCompleted always follow a
                // started test, even one that was refused or failed.
                OnTestCompleted(testName);
            }
        }

        /// <summary>
        /// Keyed by application name and written concurrently by the application threads through
        /// ThreadExecutor.
        /// </summary>
        ConcurrentDictionary<string, Exception> threadExceptions = new System.Collections.Concurrent.ConcurrentDictionary<string, Exception>();
        /// <summary>
        /// Serializes the rebuild of Options.ActionsMapCore across application threads.
        /// </summary>
        readonly object actionsMapLock = new object();

        void OnTestStarted(string testName, string scriptFileName) {
            // TestStarted fires before the log starts and before the rights check, so subscribers
            // see it even for a test that is then refused.
            if(TestStarted != null)
                TestStarted(this, EventArgs.Empty);
            Logger.Instance.StartLog(testName, scriptFileName);
            if(!new WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator))
                throw new WarningException("Cannot run test. Use administrative privileges and retry.");
        }

        void OnTestCompleted(string testName) {
            Logger.Instance.EndLog(testName);
            if(TestCompleted != null)
                TestCompleted(this, EventArgs.Empty);
        }

        /// <summary>
        /// Ignored applications return before the try block. For them, ApplicationFinished is not
        /// logged and ApplicationTestCompleted is not raised. The returned state is the logger's
        /// current TestState, read after the application has finished.
        /// </summary>
        TestState RunApplicationTest(string scriptFileName, string workingDirectory, IFileSource fileSource, string applicationName) {
            TestApplication testApplication = Options.Applications[applicationName];
            if(testApplication.Ignored) {
                Logger.Instance.FinishIgnoredApplication(applicationName);
                return TestState.Ignored;
            }
            try {
                Logger.Instance.ApplicationStarting(applicationName);

                // The application log is located through the application's "LogFileName"
                // parameter. It is attached to the captured views when a failure is logged.
                ApplicationLogHelper applicationLogHelper = new ApplicationLogHelper(testApplication.FindParamValue("LogFileName"));
                IApplicationAdapter applicationAdapter = CreateApplicationAdapterCore(applicationName);
                // An adapter that implements ICommandsRegistrator adds its own commands to the
                // parser before the script is parsed.
                Script script = LoadScript(scriptFileName, workingDirectory, fileSource, testApplication, applicationAdapter as ICommandsRegistrator);
                if(applicationAdapter is IAdditionalPreconditionCommands) {
                    ((IAdditionalPreconditionCommands)applicationAdapter).SetPreconditions(script.PreconditionCommands);
                }
                // Databases are reset before the application starts, so it connects to the dropped
                // and restored data.
                DropAndRestoreDatabases(applicationAdapter, testApplication, script.TestParameters);

                // Exceptions from starting the application or from a command are logged here along
                // with a capture of the application's views. A ThreadAbortException is swallowed
                // because the timeout path below aborts this thread and does its own logging.
                Thread executeCommandThread = new Thread(delegate () {
                    try {
                        ICommandAdapter testApplicationCommandAdapter = RunApplication(applicationAdapter, testApplication);
                        ExecuteCommands(script, ref testApplication, ref applicationAdapter, ref testApplicationCommandAdapter);
                    } catch(ThreadAbortException) {
                    } catch(Exception ex) {
                        Logger.Instance.Exception(ex);
                        LogApplicationView(applicationAdapter, applicationLogHelper);
                    }
                });
                // The command thread runs in a single-threaded apartment.
                executeCommandThread.SetApartmentState(ApartmentState.STA);
                executeCommandThread.Name = Thread.CurrentThread.Name;
                executeCommandThread.Start();
                // When the join times out, the views are captured and a warning is logged with the
                // time limit and the last command position. The thread is then aborted.
                if(FailedToJoinTestScript(executeCommandThread, script.TestParameters)) {
                    EasyTestTracer.Tracer.LogText("FailedToJoinTestScript");
                    LogApplicationView(applicationAdapter, applicationLogHelper);
                    Logger.Instance.Exception(new WarningException(string.Format("Test is aborted. TimeLimit:{0}. Timeout expired", script.TestParameters.TimeLimit), currentExecutedCommandStartPosition));
                    executeCommandThread.Abort();
                }
                // The application is closed on both paths. Because the command thread updates the
                // captured adapter variable by ref, this closes whichever application an Open or
                // Reopen command started last.
                CloseApplication(applicationAdapter, testApplication, KillApplicationContext.TestNormalEnded);
            } catch(Exception e) {
                Logger.Instance.Exception(e);
            } finally {
                Logger.Instance.ApplicationFinished(applicationName);
                if(ApplicationTestCompleted != null)
                    ApplicationTestCompleted(this, new TestApplicationEventArgs(applicationName));
            }
            return Logger.Instance.TestState;
        }

        /// <summary>
        /// Drops happen before restores. An adapter implementing IEasyTestAdapterDatabaseOperation
        /// performs both through the database utility. Otherwise the utility's own Drop and Restore
        /// methods are called directly.
        /// </summary>
        void DropAndRestoreDatabases(IApplicationAdapter applicationAdapter, TestApplication testApplication, TestParameters testParameters) {
            IEasyTestAdapterDatabaseOperation databaseOperation = applicationAdapter as IEasyTestAdapterDatabaseOperation;
            if(databaseOperation != null) {
                foreach(TestDatabase testDatabase in GetDatabasesToProcess(testApplication, testParameters.DatabasesToDrop)) {
                    databaseOperation.DropDatabases(CreateDatabasesUtil(applicationAdapter, testDatabase), testDatabase, testApplication);
                }
                foreach(TestDatabase testDatabase in GetDatabasesToProcess(testApplication, testParameters.DatabasesToRestore)) {
                    databaseOperation.RestoreDatabases(CreateDatabasesUtil(applicationAdapter, testDatabase), testDatabase, testApplication);
                }
            } else {
                foreach(TestDatabase testDatabase in GetDatabasesToProcess(testApplication, testParameters.DatabasesToDrop)) {
                    CreateDatabasesUtil(applicationAdapter, testDatabase).Drop(testDatabase);
                }
                foreach(TestDatabase testDatabase in GetDatabasesToProcess(testApplication, testParameters.DatabasesToRestore)) {
                    CreateDatabasesUtil(applicationAdapter, testDatabase).Restore(testDatabase);
                }
            }
        }
        /// <summary>
        /// When the application has a DBName, only that name is kept. For example, with the names
        /// {A, B} and DBName B, only B is processed. With an empty DBName, both are processed. The
        /// names are resolved against Options.TestDatabases lazily, as the caller enumerates.
        /// </summary>
        IEnumerable<TestDatabase> GetDatabasesToProcess(TestApplication testApplication, System.Collections.Specialized.StringCollection dbNames) {
            IEnumerable<string> result = dbNames.Cast<string>();
            if(!String.IsNullOrEmpty(testApplication.DBName)) {
                result = result.Where(dbName => dbName == testApplication.DBName);
            }
            return result.Select(dbName => Options.TestDatabases[dbName]);
        }

        /// <summary>
        /// The utility type name is looked up first in the assembly that defines TestDatabase and
        /// then in the adapter's assembly. The found type is created through its parameterless
        /// constructor.
        /// </summary>
        IEasyTestDatabaseOperation CreateDatabasesUtil(IApplicationAdapter adapter, TestDatabase testDatabase) {
            string databasesUtilType = testDatabase.GetDataBaseUtilType();
            Type dataBaseUtilType = typeof(TestDatabase).Assembly.GetType(databasesUtilType);
            if(dataBaseUtilType == null) {
                dataBaseUtilType = adapter.GetType().Assembly.GetType(databasesUtilType);
            }
            if(dataBaseUtilType == null) {
                throw new InvalidOperationException(string.Format("Cannot find the '{0}' DatabaseUtil for the '{1}' Database.", databasesUtilType, testDatabase.DBName));
            }
            return (IEasyTestDatabaseOperation)Activator.CreateInstance(dataBaseUtilType);
        }

        /// <summary>
        /// A zero TimeLimit becomes 30 seconds. Under debugging, -1 milliseconds means the wait is
        /// infinite. The method returns true only when Join times out.
        /// </summary>
        bool FailedToJoinTestScript(Thread thread, TestParameters testParameters) {
            TimeSpan timeLimit = testParameters.TimeLimit;
            if(timeLimit == TimeSpan.Zero) {
                timeLimit = TimeSpan.FromSeconds(30);
            }
            if(IsDebugging || Debugger.IsAttached) {
                timeLimit = TimeSpan.FromMilliseconds(-1);
            }
            return thread.Join(timeLimit) == false;
        }

        /// <summary>
        /// The views are captured on a separate thread with a 10-second limit. On timeout, the
        /// thread is aborted and the view logger is marked aborted so that late results are not
        /// added. A placeholder view built from IntPtr.Zero is then put first.
        /// </summary>
        void LogApplicationView(IApplicationAdapter applicationAdapter, ApplicationLogHelper applicationLogHelper) {
            EasyTestTracer.Tracer.LogText(">LogApplicationView");
            List<ApplicationView> views = new List<ApplicationView>();
            ApplicationViewsLogger applicationPreview = new ApplicationViewsLogger(views, applicationAdapter);
            Thread logThread = new Thread(applicationPreview.LogApplicationViews_ThreadHandler);
            logThread.Name = Thread.CurrentThread.Name;
            logThread.Start();

            if(!logThread.Join(10 * 1000)) {
                logThread.Abort();
                applicationPreview.AbortOperation();
                views.Insert(0, ImageHelper.CreateApplicationView(System.IntPtr.Zero));
            }

            // The executor's trace log and the application's own log follow the screen views. Only
            // views with a non-null stream are saved.
            views.AddRange(EasyTestLogTraceListener.GetTestExecutorLog());
            views.Add(applicationLogHelper.GetApplicationLog());

            Logger.Instance.SaveApplicationViews(views.Where(view => view.applicationViewStream != null));
            EasyTestTracer.Tracer.LogText("<LogApplicationView");
        }

        Script LoadScript(string scriptFileName, string workingDirectory, IFileSource fileSource, TestApplication testApplication, ICommandsRegistrator commandsRegistrator) {
            Script script = new Script();
            script.TestParameters.ScriptsPath = workingDirectory;
            // Both defaults are given in minutes in the options. They are set before the parser
            // runs.
            script.TestParameters.TimeLimit = TimeSpan.FromMinutes(Options.DefaultTimeout);
            script.TestParameters.WaitForInputIdle = TimeSpan.FromMinutes(Options.WaitForInputIdle);

            ScriptParser scriptParser = new ScriptParser();
            // The adapter may be null, or may not implement the registration interface. In that
            // case only the parser's built-in commands are available.
            if(commandsRegistrator != null) {
                commandsRegistrator.RegisterCommands(scriptParser);
            }
            AliasesComposer aliasesComposer = CreateAliasesComposer(testApplication.Name);
            scriptParser.LoadScript(script, scriptFileName, fileSource, aliasesComposer, testApplication);
            return script;
        }

        /// <summary>
        /// The global aliases are copied, and then an ApplicationName alias is appended with the
        /// current application's name for this script load.
        /// </summary>
        AliasesComposer CreateAliasesComposer(string applicationName) {
            TestAliasList testAliasList = new TestAliasList();
            for(int i = 0; i < Options.Aliases.Count; i++) {
                testAliasList.Add(Options.Aliases[i]);
            }
            testAliasList.Add(new TestAlias() { Name = "ApplicationName", Value = applicationName });
            return new AliasesComposer(testAliasList);
        }

        /// <summary>
        /// This overload is used by the Open and Reopen commands. Each call builds a new adapter
        /// and reapplies the script's precondition commands to it.
        /// </summary>
        void RunApplication(Script script, TestApplication testApplication, out IApplicationAdapter applicationAdapter, out ICommandAdapter commandAdapter) {
            applicationAdapter = CreateApplicationAdapterCore(testApplication.Name);
            if(applicationAdapter is IAdditionalPreconditionCommands) {
                ((IAdditionalPreconditionCommands)applicationAdapter).SetPreconditions(script.PreconditionCommands);
            }
            commandAdapter = RunApplication(applicationAdapter, testApplication);
        }

        /// <summary>
        /// ApplicationStarting is raised before the adapter launches the application.
        /// ApplicationStarted follows once RunApplication returns, and the command adapter is
        /// created from the running application after that.
        /// </summary>
        ICommandAdapter RunApplication(IApplicationAdapter applicationAdapter, TestApplication testApplication) {
            string connectionString = GetConnectionString(testApplication.DBName);
            OnApplicationStarting(testApplication.Name);
            applicationAdapter.RunApplication(testApplication, connectionString);
            OnApplicationStarted(testApplication.Name);
            return CreateCommandAdapterCore(applicationAdapter);
        }

        /// <summary>
        /// Returns an empty string when the application has no DBName or the name is not configured
        /// in Options.TestDatabases.
        /// </summary>
        string GetConnectionString(string applicationDBName) {
            if(!string.IsNullOrEmpty(applicationDBName) && Options.TestDatabases.Contains(applicationDBName)) {
                TestDatabase testDatabase = Options.TestDatabases[applicationDBName];
                return testDatabase.GetConnectionString();
            }
            return "";
        }

        private void OnApplicationStarting(string applicationName) {
            if(ApplicationStarting != null)
                ApplicationStarting(this, new TestApplicationEventArgs(applicationName));
        }

        private void OnApplicationStarted(string applicationName) {
            Logger.Instance.ApplicationStarted(applicationName);
            if(ApplicationStarted != null)
                ApplicationStarted(this, new TestApplicationEventArgs(applicationName));
        }

        ICommandAdapter CreateCommandAdapterCore(IApplicationAdapter adapter) {
            // The adapter's concrete type is traced, so logs show which adapter produced the
            // command adapter.
            EasyTestTracer.Tracer.LogText("CreateCommandAdapter using " + adapter.GetType().FullName);
            return adapter.CreateCommandAdapter();
        }

        /// <summary>
        /// The parameters are passed by ref because Open and Reopen replace the application,
        /// adapter and command adapter. Later commands, and the caller's captured variables, then
        /// use the new instances.
        /// </summary>
        void ExecuteCommands(Script script, ref TestApplication testApplication, ref IApplicationAdapter applicationAdapter, ref ICommandAdapter commandAdapter) {
            foreach(Command command in script.Commands) {
                // The abort flag is checked once per command, before the command runs.
                if(isAborted)
                    throw new WarningException("Test(s) aborted");
                try {
                    currentExecutedCommandStartPosition = command.StartPosition;
                    if(BeforeExecuteCommand != null)
                        BeforeExecuteCommand(command, new ExecuteCommandEventArgs(command));

                    // Reopen is tested before Open, so a command that passed both type checks
                    // would be handled as a reopen.
                    if(command is ReopenApplicationCommand)
                        ExecuteReopenApplicationCommand(command, script, ref testApplication, ref applicationAdapter, out commandAdapter);
                    else if(command is OpenApplicationCommand)
                        ExecuteOpenApplicationCommand(script, testApplication, out applicationAdapter, out commandAdapter);
                    else
                        command.Execute(commandAdapter);

                    if(AfterExecuteCommand != null)
                        AfterExecuteCommand(command, new ExecuteCommandEventArgs(command));
                } catch(EasyTestException e) {
                    // A missing script position is filled in from the failing command before the
                    // exception is rethrown.
                    if(e.PositionInScript == null) {
                        e.PositionInScript = command.StartPosition;
                    }
                    throw e;
                } catch(ThreadAbortException) {
                } catch(Exception e) {
                    // Any other exception becomes a WarningException at the command's position.
                    // The message carries the exception's type, message and stack trace, plus the
                    // inner exception's message and stack trace when one is present.
                    string message = String.Format("Caught the '{0}' exception. Exeption text: '{1}', stack trace: '{2}'",
                                        e.GetType().FullName, e.Message, e.StackTrace);
                    if(e.InnerException != null) {
                        message += String.Format("{0}InnerException {0} message: {1} {0}stack trace: {2}.", Environment.NewLine, e.InnerException.Message, e.InnerException.StackTrace);
                    }
                    throw new WarningException(message, command.StartPosition);
                }
            }
        }

        void ExecuteReopenApplicationCommand(Command command, Script script, ref TestApplication testApplication, ref IApplicationAdapter applicationAdapter, out ICommandAdapter commandAdapter) {
            // An empty main parameter reopens the same application. A name switches to that
            // application from Options.Applications.
            string applicationName = command.Parameters.MainParameter.Value;
            if(!String.IsNullOrEmpty(applicationName)) {
                testApplication = Options.Applications[applicationName];
            }
            try {
                // A SocketException while closing is ignored, so the reopen goes ahead.
                applicationAdapter.CloseApplication();
            } catch(SocketException) {
            }
            RunApplication(script, testApplication, out applicationAdapter, out commandAdapter);
            if(commandAdapter == null) {
                throw new WarningException("The ReopenApplication command failed. Couldn't reopen the application after closing it.");
            }
        }

        void ExecuteOpenApplicationCommand(Script script, TestApplication testApplication, out IApplicationAdapter applicationAdapter, out ICommandAdapter commandAdapter) {
            applicationAdapter = null;
            commandAdapter = null;
            // There are up to 30 attempts, with no delay between them. Only a SocketException
            // triggers a retry, and any other exception propagates. If every attempt fails,
            // commandAdapter stays null and the warning below is thrown.
            for(int i = 0; i < 30; i++) {
                try {
                    RunApplication(script, testApplication, out applicationAdapter, out commandAdapter);
                } catch(SocketException) {
                    continue;
                }
                break;
            }
            if(commandAdapter == null) {
                throw new WarningException(string.Format("The OpenApplication command failed. Couldn't open the {0} application.", testApplication.Name));
            }
        }
        /// <summary>
        /// The adapter kills the application when an adapter exists. After that, every process with
        /// one of the three fixed names is killed.
        /// </summary>
        static void CloseApplication(IApplicationAdapter adapter, TestApplication testApplication, KillApplicationContext context) {
            if(adapter != null) adapter.KillApplication(testApplication, context);
            KillSeviceApp("DW20");
            KillSeviceApp("vs7jit");
            KillSeviceApp("vsjitdebugger");
        }
        /// <summary>
        /// A failure to kill any single process is ignored, so the remaining processes are still
        /// attempted.
        /// </summary>
        static void KillSeviceApp(string appName) {
            var dw = Process.GetProcessesByName(appName);
            foreach(var p in dw) {
                try {
                    p.Kill();
                } catch {
                }
            }
        }

        /// <summary>
        /// Subclasses can override this to change where scripts are read from.
        /// </summary>
        protected virtual IFileSource CreateFileSource(string workingDirectory) {
            IFileSource fileSource = new FileSource(workingDirectory);
            return fileSource;
        }

        /// <summary>
        /// Subclasses can override this to supply a different adapter for an application.
        /// </summary>
        protected virtual IApplicationAdapter CreateApplicationAdapterCore(string applicationName) {
            return new CommonAdapterCreator(applicationName, Options).CommonAdapter;
        }

        public event EventHandler TestStarted;
        public event EventHandler TestCompleted;
        public event EventHandler<TestApplicationEventArgs> ApplicationStarting;
        public event EventHandler<TestApplicationEventArgs> ApplicationStarted;
        public event EventHandler<TestApplicationEventArgs> ApplicationTestCompleted;
        public event EventHandler<ExecuteCommandEventArgs> BeforeExecuteCommand;
        public event EventHandler<ExecuteCommandEventArgs> AfterExecuteCommand;

        /// <summary>
        /// Captures the application's views on a worker thread into a list owned by
        /// LogApplicationView.
        /// </summary>
        class ApplicationViewsLogger {
            readonly List<ApplicationView> views;
            readonly IApplicationAdapter adapter;
            /// <summary>
            /// Set by the waiting thread through AbortOperation and read by the capture thread, so
            /// results that arrive after a timeout are dropped.
            /// </summary>
            bool isAborted;
            public ApplicationViewsLogger(List<ApplicationView> views, IApplicationAdapter adapter) {
                this.views = views;
                this.adapter = adapter;
            }

            /// <summary>
            /// An empty capture is replaced by a single placeholder view. On an exception, the
            /// trace records the error and a placeholder is put first, unless the capture was
            /// aborted.
            /// </summary>
            public void LogApplicationViews_ThreadHandler() {
                try {
                    ApplicationView[] capturedViews = null;
                    if(adapter != null) {
                        capturedViews = adapter.GetApplicationViews();
                    }
                    if(isAborted) return;
                    if(capturedViews.Length == 0) {
                        capturedViews = new ApplicationView[] { ImageHelper.CreateApplicationView(System.IntPtr.Zero) };
                    }
                    if(isAborted) return;
                    views.AddRange(capturedViews);
                } catch(Exception x) {
                    EasyTestTracer.Tracer.LogText("isAborted = " + isAborted.ToString());
                    EasyTestTracer.Tracer.LogText("Exception occurs during executing LogApplicationView: " + x.Message);
                    EasyTestTracer.Tracer.LogText("Stack: \r\n" + x.StackTrace);
                    if(isAborted) return;
                    views.Insert(0, ImageHelper.CreateApplicationView(System.IntPtr.Zero));
                }
            }

            public void AbortOperation() {
                isAborted = true;
            }
        }
    }

    /// <summary>
    /// Carries the command about to run, or the command just finished, to BeforeExecuteCommand and
    /// AfterExecuteCommand.
    /// </summary>
    public class ExecuteCommandEventArgs : EventArgs {
        public ExecuteCommandEventArgs(Command command) {
            this.Command = command;
        }

        public Command Command { get; private set; }
    }

    /// <summary>
    /// Carries the application name for the application-level events.
    /// </summary>
    public class TestApplicationEventArgs : EventArgs {
        public TestApplicationEventArgs(string applicationName) {
            ApplicationName = applicationName;
        }

        public string ApplicationName { get; private set; }
    }
}
