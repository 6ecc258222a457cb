/*
 * Selects how a required-field client validator detects an empty editor.
 */
namespace DevExpress.ExpressApp.Validation.Web {
    public enum RequiredFieldValidationType { Value = 0, SelectedIndex = 1, DefinedState = 2 }
}
