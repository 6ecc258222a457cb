/*
 * Turns server-side validation rules into JavaScript statements that register client validators on
 * a `clientSideValidator` object. GetRuleValidationScript is the entry point and picks a generator
 * by rule type. Each generator fills a format template: the first four arguments come from
 * GetValidatorParams and any further arguments are specific to the rule. Range and
 * value-comparison scripts also declare JavaScript variables that read an `editorValue` variable,
 * so the surrounding client script must define it. DefineErrorImageUrls produces the companion
 * script that maps each result type's image name to its URL.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Web;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Validation;
namespace DevExpress.ExpressApp.Validation.Web {
    public class ValidationScriptGenerator {
        /// <summary>
        /// Renders an operand as a JavaScript literal chosen by member type. Strings go in double
        /// quotes and booleans go through ToJSBoolean. DateTime and nullable DateTime become a `new
        /// Date("...")` call built from the value's default string form. Anything else is formatted
        /// with the invariant culture, so a decimal 2.5 becomes `2.5` rather than a comma form.
        /// </summary>
        private static string FormatOperand(Type memberType, object operandValue) {
            if (memberType == typeof(string)) {
                return string.Format("\"{0}\"", operandValue);
            }
            else if (memberType == typeof(bool)) {
                return ((bool)operandValue).ToJSBoolean();
            }
            else if (memberType == typeof(DateTime) || memberType == typeof(DateTime?)) {
                return string.Format("new Date(\"{0}\")", operandValue);
            }
            else {
                return string.Format(CultureInfo.InvariantCulture, "{0}", operandValue);
            }
        }
        /// <summary>
        /// The template is filled for the target object and then JavaScript-string-encoded, because
        /// every script template places the message inside double quotes.
        /// </summary>
        private static string GetErrorMessage(string messageTemplate, RuleBase rule, object targetObject) {
            return HttpUtility.JavaScriptStringEncode(
                RuleBase.GetValidationResultMessage(messageTemplate, rule, targetObject));
        }
        /// <summary>
        /// The list is mutable so callers can append arguments. Its four entries always fill
        /// placeholders {0} to {3}, so anything appended becomes {4}, {5} and so on. The first two
        /// are quoted in the templates and the two flags are not. The image name comes from the
        /// rule's result type and matches the names DefineErrorImageUrls registers.
        /// </summary>
        private static List<object> GetValidatorParams(IRule rule, string errorMessage) {
            string imageName = InplaceEditorsValidationControllerBase.GetErrorImageName(rule.Properties.ResultType);
            string invertResult = rule.Properties.InvertResult.ToJSBoolean();
            string skipNullOrEmptyValues = rule.Properties.SkipNullOrEmptyValues.ToJSBoolean();
            return new List<object>(new object[] { errorMessage, imageName, invertResult, skipNullOrEmptyValues });
        }
        /// <summary>
        /// The validation type picks the client validator class: a plain value check, the
        /// drop-down's `s.GetSelectedIndex()`, or the find editor's `s.cpIsEmpty` flag, where `s`
        /// is a variable of the client script. For any other enum value the template stays empty
        /// and string.Format returns an empty string.
        /// </summary>
        private static string GetRequiredFieldScript(RuleRequiredField rule, object targetObject, RequiredFieldValidationType requiredFieldValidationType) {
            string scriptTemplate = "";
            switch (requiredFieldValidationType) {
                case RequiredFieldValidationType.Value:
                    scriptTemplate = "clientSideValidator.AddValidator(new RuleRequiredFieldValidator(\"{0}\", \"{1}\", {2}, {3}));";
                    break;
                case RequiredFieldValidationType.SelectedIndex:
                    scriptTemplate = "clientSideValidator.AddValidator(new RuleRequiredFieldValidatorForDropDownEdit(\"{0}\", \"{1}\", {2}, {3}, s.GetSelectedIndex()));";
                    break;
                case RequiredFieldValidationType.DefinedState:
                    scriptTemplate = "clientSideValidator.AddValidator(new RuleRequiredFieldValidatorForFindEdit(\"{0}\", \"{1}\", {2}, {3}, s.cpIsEmpty));";
                    break;
            }
            string errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustNotBeEmpty, rule, targetObject);
            return string.Format(scriptTemplate, GetValidatorParams(rule, errorMessage).ToArray());
        }
        private static string GetRegularExpressionScript(RuleRegularExpression rule, object targetObject) {
            string errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustMatchPattern, rule, targetObject);
            // The pattern is encoded because it lands inside the quoted {4}; an unencoded
            // backslash or quote in the regex would break the generated string literal.
            string pattern = HttpUtility.JavaScriptStringEncode(rule.Properties.Pattern);
            string script = "clientSideValidator.AddValidator(new RuleRegularExpressionValidator(\"{0}\", \"{1}\", {2}, {3}, \"{4}\"));";
            List<object> validatorParams = GetValidatorParams(rule, errorMessage);
            validatorParams.Add(pattern);
            return string.Format(script, validatorParams.ToArray());
        }
        /// <summary>
        /// Declares leftOperand, minimumValue and maximumValue for RuleRangeValidator to read by
        /// name. For dates both bounds are reduced to getTime() milliseconds, and an empty editor
        /// value becomes 0. Example: int bounds 1 and 10 give `var leftOperand = editorValue;`,
        /// `var minimumValue = 1;` and `var maximumValue = 10;` joined by CRLF.
        /// </summary>
        internal static string GetRangeInitializationScript(Type memberType, object minimumValue, object maximumValue) {
            string script = "";
            string minimumValueString = FormatOperand(memberType, minimumValue);
            string maximumValueString = FormatOperand(memberType, maximumValue);
            if (memberType == typeof(DateTime) || memberType == typeof(DateTime?)) {
                script =
                    string.Format(
                        "var leftOperand = editorValue ? editorValue.getTime() : 0;\r\n" + "var minimumValue = {0}.getTime();\r\n" +
                        "var maximumValue = {1}.getTime();",
                        minimumValueString, maximumValueString);
            }
            else {
                script =
                    string.Format(
                        "var leftOperand = editorValue;\r\n" + "var minimumValue = {0};\r\n" + "var maximumValue = {1};",
                        minimumValueString, maximumValueString);
            }
            return script;
        }
        /// <summary>
        /// The declarations are prepended with no separator, which works because the last one ends
        /// in a semicolon. The validator call then passes the declared minimumValue and
        /// maximumValue variables.
        /// </summary>
        internal static string GetValueRangeScript(RuleRange rule, Type memberType, object targetObject) {
            string errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeInRange, rule, targetObject);
            string initializationScript = GetRangeInitializationScript(memberType, rule.Properties.MinimumValue, rule.Properties.MaximumValue);
            return
                initializationScript +
                string.Format(
                    "clientSideValidator.AddValidator(new RuleRangeValidator(\"{0}\", \"{1}\", {2}, {3}, minimumValue, maximumValue));",
                    GetValidatorParams(rule, errorMessage).ToArray());
        }
        /// <summary>
        /// Each operator type selects both its message template and a client comparison name. The
        /// operand goes into the quoted {4}, but the comparison name lands unquoted in {5}, so the
        /// client gets a reference to a function such as StringContains rather than a string.
        /// IgnoreCase fills {6}.
        /// </summary>
        private static string GetStringComparisonScript(RuleStringComparison rule, object targetObject) {
            string errorMessage = "";
            string compareMethodName = "";
            switch (rule.Properties.OperatorType) {
                case StringComparisonType.Contains:
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustContain, rule, targetObject);
                    compareMethodName = "StringContains";
                    break;
                case StringComparisonType.EndsWith:
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustEndWith, rule, targetObject);
                    compareMethodName = "StringEndsWith";
                    break;
                case StringComparisonType.Equals:
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeEqual, rule, targetObject);
                    compareMethodName = "StringEquals";
                    break;
                case StringComparisonType.NotEquals:
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustNotBeEqual, rule, targetObject);
                    compareMethodName = "StringNotEquals";
                    break;
                case StringComparisonType.StartsWith:
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeginWith, rule, targetObject);
                    compareMethodName = "StringStartsWith";
                    break;
            }
            List<object> validatorParams = GetValidatorParams(rule, errorMessage);
            validatorParams.Add(rule.Properties.OperandValue);
            validatorParams.Add(compareMethodName);
            validatorParams.Add(rule.Properties.IgnoreCase.ToJSBoolean());
            return string.Format("clientSideValidator.AddValidator(new RuleStringComparisonValidator(\"{0}\", \"{1}\", {2}, {3}, \"{4}\", {5}, {6}));",
                validatorParams.ToArray());
        }
        /// <summary>
        /// Supplies the lines that set leftOperand and rightOperand inside the generated comparison
        /// function. Dates are compared as getTime() milliseconds, with an empty editor value
        /// treated as 0.
        /// </summary>
        private static string GetOperandsInitializationScript(Type memberType) {
            string initializationScriptTemplate = "";
            if (memberType == typeof(DateTime) || memberType == typeof(DateTime?)) {
                initializationScriptTemplate = "  var leftOperand = editorValue ? editorValue.getTime() : 0;\r\n  var rightOperand = operandValue.getTime();";
            }
            else {
                initializationScriptTemplate = "  var leftOperand = editorValue;\r\n  var rightOperand = operandValue;";
            }
            return initializationScriptTemplate;
        }
        /// <summary>
        /// The operator string is pasted into the generated function as its JavaScript operator.
        /// Example: an int member with GreaterThan and right operand 5 yields argument {4} as `5`,
        /// and {5} as a function that declares both operands and returns `leftOperand &gt;
        /// rightOperand`.
        /// </summary>
        private static string GetValueComparisonScript(RuleValueComparison rule, Type memberType, object targetObject) {
            string initializationScript = GetOperandsInitializationScript(memberType);
            string errorMessage = "";
            string operatorString = "";
            switch (rule.Properties.OperatorType) {
                case ValueComparisonType.Equals:
                    operatorString = "==";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeEqualToOperand, rule, targetObject);
                    break;
                case ValueComparisonType.GreaterThan:
                    operatorString = ">";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeGreaterThanOperand, rule, targetObject);
                    break;
                case ValueComparisonType.GreaterThanOrEqual:
                    operatorString = ">=";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeGreaterThanOrEqualToOperand, rule, targetObject);
                    break;
                case ValueComparisonType.LessThan:
                    operatorString = "<";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeLessThanOperand, rule, targetObject);
                    break;
                case ValueComparisonType.LessThanOrEqual:
                    operatorString = "<=";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustBeLessThanOrEqualToOperand, rule, targetObject);
                    break;
                case ValueComparisonType.NotEquals:
                    operatorString = "!=";
                    errorMessage = GetErrorMessage(rule.Properties.MessageTemplateMustNotBeEqualToOperand, rule, targetObject);
                    break;
            }
            List<object> validatorParams = GetValidatorParams(rule, errorMessage);
            validatorParams.Add(FormatOperand(memberType, rule.Properties.RightOperand));
            // Doubled braces are string.Format escapes for the literal braces of the JavaScript
            // function body.
            validatorParams.Add(string.Format("function(value, operandValue) {{\r\n" +
                                               "{0}\r\n" +
                                               "  return leftOperand {1} rightOperand;\r\n" +
                                               "}}", initializationScript, operatorString));
            return string.Format("clientSideValidator.AddValidator(new RuleValueComparisonValidator(\"{0}\", \"{1}\", {2}, {3}, {4}, {5}));",
                validatorParams.ToArray());
        }
        /// <summary>
        /// Formats the caller's template three times, for Error, Warning and Information, with {0}
        /// as the image name and {1} as its URL. The results are concatenated so the client can
        /// resolve the names that GetValidatorParams sends.
        /// </summary>
        public static string DefineErrorImageUrls(string template) {
            StringBuilder builder = new StringBuilder();
            builder.AppendFormat(template,
                InplaceEditorsValidationControllerBase.GetErrorImageName(ValidationResultType.Error),
                InplaceEditorsValidationControllerBase.GetErrorImageInfo(ValidationResultType.Error).ImageUrl);
            builder.AppendFormat(template,
                InplaceEditorsValidationControllerBase.GetErrorImageName(ValidationResultType.Warning),
                InplaceEditorsValidationControllerBase.GetErrorImageInfo(ValidationResultType.Warning).ImageUrl);
            builder.AppendFormat(template,
                InplaceEditorsValidationControllerBase.GetErrorImageName(ValidationResultType.Information),
                InplaceEditorsValidationControllerBase.GetErrorImageInfo(ValidationResultType.Information).ImageUrl);
            return builder.ToString();
        }

        /// <summary>
        /// Tests the rule type in a fixed order with IsAssignableFrom, so the first matching branch
        /// wins for subclasses. Rule types not listed yield an empty string, meaning no client
        /// script.
        /// </summary>
        public static string GetRuleValidationScript(IRule rule, object currentObject, Type memberType, RequiredFieldValidationType requiredFieldValidationType) {
            string script = "";
            Type ruleType = rule.GetType();
            if (typeof(RuleRequiredField).IsAssignableFrom(ruleType)) {
                script = GetRequiredFieldScript((RuleRequiredField)rule, currentObject, requiredFieldValidationType);
            }
            else if (typeof(RuleRegularExpression).IsAssignableFrom(ruleType)) {
                script = GetRegularExpressionScript((RuleRegularExpression)rule, currentObject);
            }
            else if (typeof(RuleStringComparison).IsAssignableFrom(ruleType)) {
                script = GetStringComparisonScript((RuleStringComparison)rule, currentObject);
            }
            else if (typeof(RuleValueComparison).IsAssignableFrom(ruleType)) {
                RuleValueComparison ruleValueComparison = (RuleValueComparison)rule;
                IRuleValueComparisonProperties ruleValueProperties = ruleValueComparison.Properties;
                // A value comparison is emitted only when the right operand is a fixed value: no
                // operand expression, no target collection owner, and not a read-only parameter.
                // Otherwise the result stays empty.
                if (ruleValueProperties.RightOperandExpression == null &&
                    ruleValueProperties.TargetCollectionOwnerType == null &&
                    !IsReadOnlyParameter(ruleValueProperties.RightOperand)) {
                    script = GetValueComparisonScript(ruleValueComparison, memberType, currentObject);
                }
            }
            else if (typeof(RuleRange).IsAssignableFrom(ruleType)) {
                RuleRange ruleRange = (RuleRange)rule;
                IRuleRangeProperties rangeRuleProperties = ruleRange.Properties;
                // A range likewise needs both bounds to be fixed values. An expression, a target
                // collection owner, or a read-only parameter on either bound suppresses the
                // script.
                if (rangeRuleProperties.MinimumValueExpression == null &&
                    rangeRuleProperties.MaximumValueExpression == null &&
                    rangeRuleProperties.TargetCollectionOwnerType == null &&
                    !IsReadOnlyParameter(rangeRuleProperties.MinimumValue) &&
                    !IsReadOnlyParameter(rangeRuleProperties.MaximumValue)) {
                    script = GetValueRangeScript((RuleRange)rule, memberType, currentObject);
                }
            }
            return script;
        }

        /// <summary>
        /// A value counts as a read-only parameter when
        /// CriteriaWrapper.TryGetReadOnlyParameterValue hands back a different reference than it
        /// received.
        /// </summary>
        static bool IsReadOnlyParameter(object value) {
            return !ReferenceEquals(value, CriteriaWrapper.TryGetReadOnlyParameterValue(value));
        }
    }
}
