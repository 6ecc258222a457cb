// Example host, part for fragment 039 (and 012's popup and window controllers): a web application with the ASP.NET validation module, rules checked in place.
using System;
using System.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Validation;
using DevExpress.ExpressApp.Validation.Web;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Validation;
using DevExpress.Web;

namespace ExpressAppHost {
    /// <summary>The web application: the example's module and the ASP.NET validation and dashboards modules, on the example's object layer.</summary>
    public class ExampleWebApplication : WebApplication {
        /// <summary>
        /// Uses the same single XPO provider over ExampleApplication.Layer as the other example
        /// applications, so this application works on the same data.
        /// </summary>
        public ExampleWebApplication() {
            ApplicationName = "Express App Host (web)";
            ObjectSpaceProviders.Add(new XPObjectSpaceProvider(ExampleApplication.Layer));
        }
        /// <summary>
        /// Only the example module and ValidationAspNetModule are added.
        /// </summary>
        protected override void AddModules(ModuleList modules) {
            modules.Add(new ExampleModule());
            modules.Add(new ValidationAspNetModule());
        }
    }
    static class WebValidationExample {
        /// <summary>
        /// Sets up the application, then registers three Contact rules in the process-wide rule set
        /// and validates two contacts. It then builds an edit-mode detail view with two ASPx
        /// editors, fills the Name editor's error cell and prints a range rule's script. Last it
        /// builds a batch-edit grid, and it clears the rule set before disposing the application.
        /// </summary>
        public static void Run() {
            Console.WriteLine();
            Console.WriteLine("== 039 web validation module");
            var application = new ExampleWebApplication();
            application.Setup();
            foreach(ModuleBase module in application.Modules) Console.WriteLine("module     " + module.GetType().FullName);
            foreach(Type type in application.GetControllerTypes()) Console.WriteLine("controller " + type.FullName);

            // The rules are: Name required; Email matching one or more characters other than '@'
            // and whitespace, then '@', a host, a dot and lowercase letters; Email ending with
            // ".org".
            var nameRequired = new RuleRequiredField("ContactNameRequired", typeof(Contact), "Name");
            var emailPattern = new RuleRegularExpression("ContactEmailPattern", typeof(Contact), "Email", @"^[^@\s]+@[^@\s]+\.[a-z]+$");
            var emailDomain = new RuleStringComparison("ContactEmailDomain", typeof(Contact), "Email", StringComparisonType.EndsWith, ".org") { };
            // With a Warning result type, a failing domain check is reported at warning level
            // instead of as an error.
            emailDomain.Properties.ResultType = ValidationResultType.Warning;
            // Validator.RuleSet is process-wide, so these rules stay in effect for every later
            // validation until the Clear at the end of Run.
            foreach(IRule rule in new IRule[] { nameRequired, emailPattern, emailDomain }) Validator.RuleSet.RegisteredRules.Add(rule);

            using(IObjectSpace objectSpace = application.CreateObjectSpace()) {
                Contact good = objectSpace.CreateObject<Contact>();
                good.Name = "Ana Souza"; good.Email = "ana@example.org";
                Contact bad = objectSpace.CreateObject<Contact>();
                bad.Name = " "; bad.Email = "ana at example";
                // Each contact is checked against every rule in RegisteredRules. The first Email
                // ends with ".org", while the second Email contains no '@', so the pattern rule
                // cannot match it.
                foreach(Contact contact in new[] { good, bad }) {
                    foreach(IRule rule in Validator.RuleSet.RegisteredRules) {
                        RuleValidationResult result = rule.Validate(contact);
                        Console.WriteLine(string.Format("Rule {0,-20} on '{1}' / '{2}': {3}{4}", rule.Id, contact.Name, contact.Email, result.State,
                            result.ErrorMessage != null ? " - " + result.ErrorMessage : ""));
                    }
                }

                // The detail view's property editors are ASPx editors; the in-place controller gives them the client checks of their rules.
                DetailView view = application.CreateDetailView(objectSpace, bad);
                view.ViewEditMode = ViewEditMode.Edit;
                view.Items.Clear();
                foreach(IMemberInfo member in view.ObjectTypeInfo.Members.Where(m => m.Name == "Name" || m.Name == "Email")) view.AddItem(new ASPxPropertyEditor(member));
                Frame frame = application.CreateFrame();
                frame.SetView(view);
                // The controller's active state is read after SetView, once the frame's
                // controllers are attached to this view.
                Console.WriteLine("InplaceEditorsValidationControllerWeb active = " + frame.GetController<InplaceEditorsValidationControllerWeb>().Active.ResultValue);
                view.CreateControls();
                // For each editor, prints its validation settings and the Init, LostFocus and
                // Validation client handlers. The Validation script's line breaks are indented so
                // it stays aligned under its label.
                foreach(ASPxPropertyEditor editor in view.GetItems<ASPxPropertyEditor>()) {
                    var edit = (ASPxEdit)editor.Editor;
                    Console.WriteLine("Editor " + editor.PropertyName + ": error display " + edit.ValidationSettings.ErrorDisplayMode + ", text at "
                        + edit.ValidationSettings.ErrorTextPosition + " (" + edit.ValidationSettings.Display + ")");
                    Console.WriteLine("  Init:       " + ClientSideEventsHelper.GetClientHandler(edit, "Init"));
                    Console.WriteLine("  LostFocus:  " + ClientSideEventsHelper.GetClientHandler(edit, "LostFocus"));
                    Console.WriteLine("  Validation: " + ClientSideEventsHelper.GetClientHandler(edit, "Validation").Replace("\n", "\n              "));
                }
                // The server found the Name rule failing: the error cell of the editor shows its message and icon.
                ASPxPropertyEditor nameEditor = view.GetItems<ASPxPropertyEditor>().First(e => e.PropertyName == "Name");
                // The message comes from a server-side validation of the second contact.
                // OnPrepareErrorCell then writes it, with the error image, into the editor's JS
                // properties and CSS class, as printed next.
                nameEditor.ErrorMessage = nameRequired.Validate(bad).ErrorMessage;
                nameEditor.ErrorIcon = InplaceEditorsValidationControllerBase.GetErrorImageInfo(ValidationResultType.Error);
                nameEditor.OnPrepareErrorCell();
                var nameEdit = (ASPxEdit)nameEditor.Editor;
                Console.WriteLine("Error cell of Name: cpValidationText = '" + nameEdit.JSProperties["cpValidationText"] + "', cpValidationImage = '"
                    + nameEdit.JSProperties["cpValidationImage"] + "', css class = '" + nameEdit.CssClass + "'");

                // A range rule turned into its client script (dates compare as times).
                var range = new RuleRange("ExampleDateRange", typeof(Contact), "Name", new DateTime(1900, 1, 1), new DateTime(2026, 12, 14));
                Console.WriteLine("Range rule script: " + ValidationScriptGenerator.GetRuleValidationScript(range, null, typeof(DateTime), RequiredFieldValidationType.Value).Replace("\r\n", " "));

                // A batch-edit grid of contacts: the rules of each editable column become one row-validating handler.
                ListView listView = application.CreateListView(objectSpace, typeof(Contact));
                var gridEditor = new ASPxGridListEditor(listView) { IsBatchMode = true };
                listView.Editor = gridEditor;
                Frame listFrame = application.CreateFrame();
                listFrame.SetView(listView);
                listView.CreateControls();
                // The printout keeps only the handler's lines that map a column to its validation
                // handler. Each is trimmed and cut to at most 110 characters, then followed by
                // "...".
                string gridHandler = ClientSideEventsHelper.GetClientHandler(gridEditor.Grid, "BatchEditRowValidating");
                Console.WriteLine("Grid columns: " + string.Join(", ", gridEditor.Grid.DataColumns.Select(c => c.FieldName))
                    + "; batch validation on end edit = " + gridEditor.Grid.SettingsEditing.BatchEditSettings.AllowValidationOnEndEdit);
                Console.WriteLine("Grid BatchEditRowValidating handler (" + gridHandler.Length + " chars), column map: "
                    + string.Join(" | ", gridHandler.Split('\n').Where(l => l.Contains("columnsValidationHandlers[\"")).Select(l => l.Trim().Substring(0, Math.Min(l.Trim().Length, 110)) + "...")));
            }
            // Clears every registered rule, not only the three added here, so nothing carries over
            // into later examples.
            Validator.RuleSet.RegisteredRules.Clear();
            application.Dispose();
        }
    }
}
