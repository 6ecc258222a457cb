// Stand-in for the UI-test framework's options, script model, script parser and adapter contracts used by 052's TestExecutor.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using DevExpress.EasyTest.Framework.Commands;

namespace DevExpress.EasyTest.Framework {
    public class PositionInScript {
        public PositionInScript(int lineNumber, string fileName, string includedFrom) {
            LineNumber = lineNumber;
            FileName = fileName;
            IncludedFrom = includedFrom;
        }
        public int LineNumber { get; private set; }
        public string FileName { get; private set; }
        public string IncludedFrom { get; private set; }
        public override string ToString() {
            return string.Format("{0}, line {1}", FileName ?? "script", LineNumber);
        }
    }

    public class EasyTestException : Exception {
        public EasyTestException(string message) : this(message, null) { }
        public EasyTestException(string message, PositionInScript positionInScript) : base(message) {
            PositionInScript = positionInScript;
        }
        public PositionInScript PositionInScript { get; set; }
    }

    /// <summary>A fault of the test itself: the test fails.</summary>
    public class TestException : EasyTestException {
        public TestException(string message) : base(message) { }
        public TestException(string message, PositionInScript positionInScript) : base(message, positionInScript) { }
    }

    /// <summary>A fault that ends the test with a warning.</summary>
    public class WarningException : EasyTestException {
        public WarningException(string message) : base(message) { }
        public WarningException(string message, PositionInScript positionInScript) : base(message, positionInScript) { }
    }

    public enum TestState { Passed, Warning, Failed, Ignored }

    public enum KillApplicationContext { TestNormalEnded, TestAborted }

    public class TestAlias {
        public string Name { get; set; }
        public string Value { get; set; }
    }

    public class TestAliasList : List<TestAlias> { }

    /// <summary>Replaces %Name% in script text with the alias values.</summary>
    public class AliasesComposer {
        readonly TestAliasList aliases;
        public AliasesComposer(TestAliasList aliases) {
            this.aliases = aliases;
        }
        public string Compose(string text) {
            if(text == null) return null;
            foreach(TestAlias alias in aliases)
                text = text.Replace("%" + alias.Name + "%", alias.Value);
            return text;
        }
    }

    public class TestApplication {
        readonly Dictionary<string, string> parameters = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        public TestApplication(string name) {
            Name = name;
        }
        public string Name { get; private set; }
        public string DBName { get; set; }
        public bool Ignored { get; set; }
        public void SetParamValue(string name, string value) {
            parameters[name] = value;
        }
        public string FindParamValue(string name) {
            string value;
            return parameters.TryGetValue(name, out value) ? value : null;
        }
    }

    public class TestApplicationList : KeyedCollection<string, TestApplication> {
        protected override string GetKeyForItem(TestApplication item) { return item.Name; }
    }

    public class TestDatabase {
        public string DBName { get; set; }
        public string ConnectionString { get; set; }
        /// <summary>Full name of the class (IEasyTestDatabaseOperation) that drops and restores this database.</summary>
        public string DatabaseUtilType { get; set; }
        public string GetDataBaseUtilType() { return DatabaseUtilType; }
        public string GetConnectionString() { return ConnectionString ?? ""; }
    }

    public class TestDatabaseList : KeyedCollection<string, TestDatabase> {
        protected override string GetKeyForItem(TestDatabase item) { return item.DBName; }
    }

    /// <summary>Replaces an action name of one application by another.</summary>
    public class ActionMap {
        public string AppName { get; set; }
        public string OldAction { get; set; }
        public string NewAction { get; set; }
    }

    public class Options {
        public Options() {
            Applications = new TestApplicationList();
            TestDatabases = new TestDatabaseList();
            Aliases = new TestAliasList();
            ActionsMap = new List<ActionMap>();
            ActionsMapCore = new Dictionary<string, ActionMap>();
            SimultaneouslyRunningApplicationsCount = 1;
            DefaultTimeout = 3;
        }
        public TestApplicationList Applications { get; private set; }
        public TestDatabaseList TestDatabases { get; private set; }
        public TestAliasList Aliases { get; private set; }
        public List<ActionMap> ActionsMap { get; private set; }
        public Dictionary<string, ActionMap> ActionsMapCore { get; private set; }
        public int SimultaneouslyRunningApplicationsCount { get; set; }
        public bool RepeatWarningTest { get; set; }
        /// <summary>Minutes.</summary>
        public double DefaultTimeout { get; set; }
        /// <summary>Minutes.</summary>
        public double WaitForInputIdle { get; set; }
    }

    public interface IFileSource {
        bool Exists(string fileName);
        string[] ReadAllLines(string fileName);
    }

    public class FileSource : IFileSource {
        readonly string directory;
        public FileSource(string directory) {
            this.directory = directory ?? "";
        }
        public bool Exists(string fileName) { return File.Exists(Path.Combine(directory, fileName)); }
        public string[] ReadAllLines(string fileName) { return File.ReadAllLines(Path.Combine(directory, fileName)); }
    }

    public class TestParameters {
        public TestParameters() {
            DatabasesToDrop = new StringCollection();
            DatabasesToRestore = new StringCollection();
        }
        public string ScriptsPath { get; set; }
        public TimeSpan TimeLimit { get; set; }
        public TimeSpan WaitForInputIdle { get; set; }
        public StringCollection DatabasesToDrop { get; private set; }
        public StringCollection DatabasesToRestore { get; private set; }
    }

    public class Script {
        public Script() {
            TestParameters = new TestParameters();
            Commands = new List<Command>();
            PreconditionCommands = new List<Command>();
        }
        public TestParameters TestParameters { get; private set; }
        public List<Command> Commands { get; private set; }
        public List<Command> PreconditionCommands { get; private set; }
    }

    public class Parameter {
        public Parameter(string name, string value) {
            Name = name;
            Value = value;
        }
        public string Name { get; private set; }
        public string Value { get; private set; }
    }

    public class CommandParameters : List<Parameter> {
        public Parameter MainParameter { get; set; }
        public Parameter this[string name] {
            get { return this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)); }
        }
    }

    /// <summary>One step of a script; the application adapter's commands derive from it.</summary>
    public abstract class Command {
        protected Command() {
            Parameters = new CommandParameters();
        }
        public string Name { get; internal set; }
        public CommandParameters Parameters { get; private set; }
        public PositionInScript StartPosition { get; internal set; }
        public abstract void Execute(ICommandAdapter adapter);
    }

    /// <summary>Script format: "#Application Name", "#DropDB Name", "#RestoreDB Name", "#TimeLimit minutes", "; comment",
    /// "*Command main parameter" and, indented below a command, "Name = Value" parameters; %Alias% is replaced.</summary>
    public class ScriptParser {
        readonly Dictionary<string, Type> commandTypes = new Dictionary<string, Type>(StringComparer.OrdinalIgnoreCase);

        public ScriptParser() {
            RegisterCommand("OpenApplication", typeof(OpenApplicationCommand));
            RegisterCommand("ReopenApplication", typeof(ReopenApplicationCommand));
        }

        public void RegisterCommand(string name, Type commandType) {
            if(!typeof(Command).IsAssignableFrom(commandType))
                throw new ArgumentException(commandType.FullName + " is not a command.");
            commandTypes[name] = commandType;
        }

        public static string[] GetApplicationNames(string scriptFileName, IFileSource fileSource) {
            return fileSource.ReadAllLines(scriptFileName)
                .Select(line => line.Trim())
                .Where(line => line.StartsWith("#Application ", StringComparison.OrdinalIgnoreCase))
                .Select(line => line.Substring("#Application ".Length).Trim())
                .Where(name => name.Length > 0)
                .Distinct().ToArray();
        }

        public void LoadScript(Script script, string scriptFileName, IFileSource fileSource, AliasesComposer aliasesComposer, TestApplication testApplication) {
            string[] lines = fileSource.ReadAllLines(scriptFileName);
            Command current = null;
            for(int i = 0; i < lines.Length; i++) {
                PositionInScript position = new PositionInScript(i + 1, scriptFileName, null);
                string raw = aliasesComposer.Compose(lines[i]);
                string line = raw.Trim();
                if(line.Length == 0 || line.StartsWith(";"))
                    continue;
                if(line.StartsWith("#")) {
                    current = null;
                    string directive = FirstWord(line.Substring(1));
                    string value = line.Substring(1 + directive.Length).Trim();
                    // Only the DropDB, RestoreDB, TimeLimit and Application directives are
                    // accepted, and any other directive stops the parse with a TestException. The
                    // library's script format also takes directives such as #IncludeFile, which
                    // this stub rejects as unknown. Because nothing is ever included, every
                    // position built here has a null IncludedFrom.
                    if(directive.Equals("DropDB", StringComparison.OrdinalIgnoreCase))
                        script.TestParameters.DatabasesToDrop.Add(value);
                    else if(directive.Equals("RestoreDB", StringComparison.OrdinalIgnoreCase))
                        script.TestParameters.DatabasesToRestore.Add(value);
                    else if(directive.Equals("TimeLimit", StringComparison.OrdinalIgnoreCase))
                        script.TestParameters.TimeLimit = TimeSpan.FromMinutes(double.Parse(value, System.Globalization.CultureInfo.InvariantCulture));
                    else if(!directive.Equals("Application", StringComparison.OrdinalIgnoreCase))
                        throw new TestException("Unknown directive #" + directive, position);
                    continue;
                }
                if(line.StartsWith("*")) {
                    string name = FirstWord(line.Substring(1));
                    Type commandType;
                    if(!commandTypes.TryGetValue(name, out commandType))
                        throw new TestException("Unknown command '" + name + "'", position);
                    current = (Command)Activator.CreateInstance(commandType);
                    current.Name = name;
                    current.StartPosition = position;
                    current.Parameters.MainParameter = new Parameter("", line.Substring(1 + name.Length).Trim());
                    script.Commands.Add(current);
                    continue;
                }
                int eq = line.IndexOf('=');
                if(current == null || !char.IsWhiteSpace(raw[0]) || eq < 0)
                    throw new TestException("Cannot parse '" + line + "'", position);
                current.Parameters.Add(new Parameter(line.Substring(0, eq).Trim(), line.Substring(eq + 1).Trim()));
            }
        }

        static string FirstWord(string text) {
            int end = 0;
            while(end < text.Length && !char.IsWhiteSpace(text[end])) end++;
            return text.Substring(0, end);
        }
    }

    public interface ICommandsRegistrator {
        void RegisterCommands(ScriptParser parser);
    }

    /// <summary>What a command drives; each adapter defines its own members.</summary>
    public interface ICommandAdapter { }

    public interface IApplicationAdapter {
        void RunApplication(TestApplication testApplication, string connectionString);
        ICommandAdapter CreateCommandAdapter();
        void CloseApplication();
        void KillApplication(TestApplication testApplication, KillApplicationContext context);
        ApplicationView[] GetApplicationViews();
    }

    public interface IAdditionalPreconditionCommands {
        void SetPreconditions(List<Command> preconditionCommands);
    }

    public interface IEasyTestDatabaseOperation {
        void Drop(TestDatabase database);
        void Restore(TestDatabase database);
    }

    public interface IEasyTestAdapterDatabaseOperation {
        void DropDatabases(IEasyTestDatabaseOperation databaseOperation, TestDatabase database, TestApplication testApplication);
        void RestoreDatabases(IEasyTestDatabaseOperation databaseOperation, TestDatabase database, TestApplication testApplication);
    }

    /// <summary>A captured picture or text of the application, saved into the test log.</summary>
    public class ApplicationView {
        public ApplicationView(string name, Stream stream) {
            Name = name;
            applicationViewStream = stream;
        }
        public string Name { get; private set; }
        public Stream applicationViewStream;
    }

    /// <summary>Creates the adapter named by the application's "AdapterType" parameter (an assembly-qualified type name).</summary>
    public class CommonAdapterCreator {
        public CommonAdapterCreator(string applicationName, Options options) {
            TestApplication application = options.Applications[applicationName];
            string typeName = application.FindParamValue("AdapterType");
            if(string.IsNullOrEmpty(typeName))
                throw new TestException(string.Format("The {0} application has no AdapterType parameter.", applicationName));
            Type adapterType = Type.GetType(typeName, true);
            CommonAdapter = (IApplicationAdapter)Activator.CreateInstance(adapterType);
        }
        public IApplicationAdapter CommonAdapter { get; private set; }
    }
}

namespace DevExpress.EasyTest.Framework.Commands {
    /// <summary>Starts the application again; the executor carries it out.</summary>
    public class OpenApplicationCommand : Command {
        public override void Execute(ICommandAdapter adapter) { }
    }

    /// <summary>Closes and restarts the application; the executor carries it out.</summary>
    public class ReopenApplicationCommand : OpenApplicationCommand { }
}
