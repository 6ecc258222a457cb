// Example host: the part of a test runner that 052's TestExecutor leaves to its caller (options, adapter, script).
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.EasyTest.Framework;

namespace EasyTestHost {
    /// <summary>The application under test: a form of named fields, held in memory.</summary>
    public class FormAdapter : ICommandAdapter {
        public readonly Dictionary<string, string> Fields = new Dictionary<string, string>();
    }

    /// <summary>Adapter stand-in: "starts" the in-memory form and registers the script's commands.</summary>
    public class FormApplicationAdapter : IApplicationAdapter, ICommandsRegistrator {
        FormAdapter form;
        public void RunApplication(TestApplication testApplication, string connectionString) {
            form = new FormAdapter();
            // Every RunApplication builds a new form, so fields never carry over between runs and
            // Total starts as "0".
            form.Fields["Total"] = "0";
        }
        /// <summary>
        /// Returns null until RunApplication has run, and again after CloseApplication or
        /// KillApplication.
        /// </summary>
        public ICommandAdapter CreateCommandAdapter() { return form; }
        public void CloseApplication() { form = null; }
        public void KillApplication(TestApplication testApplication, KillApplicationContext context) {
            Console.WriteLine("  adapter: application closed ({0})", context);
            form = null;
        }
        public ApplicationView[] GetApplicationViews() { return new ApplicationView[0]; }
        public void RegisterCommands(ScriptParser parser) {
            parser.RegisterCommand("FillField", typeof(FillFieldCommand));
            parser.RegisterCommand("CheckField", typeof(CheckFieldCommand));
        }
    }

    /// <summary>*FillField Name / Value = x</summary>
    public class FillFieldCommand : Command {
        /// <summary>
        /// Casts to FormAdapter, so it needs the adapter from FormApplicationAdapter. It sets or
        /// overwrites the field named by the main parameter.
        /// </summary>
        public override void Execute(ICommandAdapter adapter) {
            ((FormAdapter)adapter).Fields[Parameters.MainParameter.Value] = Parameters["Value"].Value;
        }
    }

    /// <summary>*CheckField Name / Value = expected</summary>
    public class CheckFieldCommand : Command {
        public override void Execute(ICommandAdapter adapter) {
            string name = Parameters.MainParameter.Value;
            string actual;
            ((FormAdapter)adapter).Fields.TryGetValue(name, out actual);
            string expected = Parameters["Value"].Value;
            // The != operator compares strings ordinally and case-sensitively, so "ana" fails
            // against "Ana".
            if(actual != expected)
                throw new TestException(string.Format("Field '{0}' is '{1}', expected '{2}'", name, actual, expected));
        }
    }

    static class Program {
        static int Main() {
            string folder = Path.Combine(Path.GetTempPath(), "EasyTestHost");
            // CreateDirectory does nothing if the folder exists, and WriteAllLines replaces any
            // earlier script, so repeated runs reuse one file.
            Directory.CreateDirectory(folder);
            string scriptFile = Path.Combine(folder, "OrderForm.ets");
            // Command lines start with an asterisk and their parameters follow on indented lines.
            // %CustomerName% refers to the alias added to the options below, whose value Ana is
            // what the first CheckField expects.
            File.WriteAllLines(scriptFile, new[] {
                "#Application FormApp",
                "*FillField Customer",
                " Value = %CustomerName%",
                "*CheckField Customer",
                " Value = Ana",
                "*CheckField Total",
                " Value = 10",
            });

            Options options = new Options();
            TestApplication application = new TestApplication("FormApp");
            // The adapter is named by its assembly-qualified type name rather than passed as an
            // instance.
            application.SetParamValue("AdapterType", typeof(FormApplicationAdapter).AssemblyQualifiedName);
            options.Applications.Add(application);
            options.Aliases.Add(new TestAlias { Name = "CustomerName", Value = "Ana" });

            TestExecutor executor = new TestExecutor(options);
            executor.AfterExecuteCommand += (s, e) => Console.WriteLine("  command {0} {1}: passed", e.Command.Name, e.Command.Parameters.MainParameter.Value);
            executor.RunTest(scriptFile);
            // The outcome is read from the shared logger instance after RunTest. Main returns 0
            // whatever that state is, so only the printed line reports the result.
            Console.WriteLine("Result: {0}", DevExpress.EasyTest.Framework.Loggers.Logger.Instance.TestState);
            return 0;
        }
    }
}
