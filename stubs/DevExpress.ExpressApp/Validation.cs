// Stand-in for the outside framework's validation module (rules, their checks and the in-place validation controller base) and the core pieces that the Win and Web fragments 012, 013, 039, 056 use.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Text.RegularExpressions;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Validation;

namespace DevExpress.Persistent.Validation {
    public enum ValidationResultType { Error, Warning, Information, Valid }
    public enum ValidationState { Valid, Invalid, Skipped }
    public enum StringComparisonType { Equals, NotEquals, StartsWith, EndsWith, Contains }
    public enum ValueComparisonType { Equals, NotEquals, GreaterThan, GreaterThanOrEqual, LessThan, LessThanOrEqual }

    /// <summary>What every rule carries: the member it checks, how a failure counts, and whether empty values and the result are treated specially.</summary>
    public interface IRuleBaseProperties {
        string Id { get; set; }
        Type TargetType { get; set; }
        string TargetPropertyName { get; set; }
        ValidationResultType ResultType { get; set; }
        bool InvertResult { get; set; }
        bool SkipNullOrEmptyValues { get; set; }
    }
    public interface IRule {
        string Id { get; }
        IRuleBaseProperties Properties { get; }
        RuleValidationResult Validate(object target);
    }
    public class RuleBaseProperties : IRuleBaseProperties {
        public RuleBaseProperties() { ResultType = ValidationResultType.Error; SkipNullOrEmptyValues = true; }
        public string Id { get; set; }
        public Type TargetType { get; set; }
        public string TargetPropertyName { get; set; }
        public ValidationResultType ResultType { get; set; }
        public bool InvertResult { get; set; }
        public bool SkipNullOrEmptyValues { get; set; }
    }
    /// <summary>The outcome of one rule for one object.</summary>
    public class RuleValidationResult {
        public RuleValidationResult(IRule rule, object target, ValidationState state, string errorMessage) {
            Rule = rule; Target = target; State = state; ErrorMessage = errorMessage;
        }
        public IRule Rule { get; private set; }
        public object Target { get; private set; }
        public ValidationState State { get; private set; }
        public string ErrorMessage { get; private set; }
    }
    /// <summary>A rule checks the value of its target member: empty values may be skipped and the result inverted; a failure gives the rule's message.</summary>
    public abstract class RuleBase : IRule {
        protected RuleBase(RuleBaseProperties properties) { BaseProperties = properties; }
        internal RuleBaseProperties BaseProperties { get; private set; }
        public string Id { get { return BaseProperties.Id; } }
        IRuleBaseProperties IRule.Properties { get { return BaseProperties; } }
        protected abstract bool IsValueValid(object value, object target);
        protected abstract string GetMessageTemplate();
        public RuleValidationResult Validate(object target) {
            object value = GetTargetValue(target);
            if(BaseProperties.SkipNullOrEmptyValues && IsEmpty(value) && !(this is RuleRequiredField)) {
                return new RuleValidationResult(this, target, ValidationState.Skipped, null);
            }
            bool valid = IsValueValid(value, target);
            if(BaseProperties.InvertResult) valid = !valid;
            return new RuleValidationResult(this, target, valid ? ValidationState.Valid : ValidationState.Invalid,
                valid ? null : GetValidationResultMessage(GetMessageTemplate(), this, target));
        }
        protected object GetTargetValue(object target) {
            if(target == null || string.IsNullOrEmpty(BaseProperties.TargetPropertyName)) return target;
            PropertyInfo property = target.GetType().GetProperty(BaseProperties.TargetPropertyName);
            return property != null ? property.GetValue(target, null) : null;
        }
        protected static bool IsEmpty(object value) {
            return value == null || (value is string && ((string)value).Length == 0);
        }
        /// <summary>The template with "{Name}" replaced by the rule's property of that name ({TargetPropertyName}, {MinimumValue} ...) or,
        /// failing that, by the target object's member of that name; "{TargetObject}" is the object itself.</summary>
        public static string GetValidationResultMessage(string messageTemplate, RuleBase rule, object targetObject) {
            if(string.IsNullOrEmpty(messageTemplate)) return string.Empty;
            return Regex.Replace(messageTemplate, @"\{(\w+)\}", m => {
                string name = m.Groups[1].Value;
                if(name == "TargetObject") return Convert.ToString(targetObject, CultureInfo.CurrentCulture);
                PropertyInfo property = rule != null ? rule.BaseProperties.GetType().GetProperty(name) : null;
                if(property == null && targetObject != null) {
                    PropertyInfo member = targetObject.GetType().GetProperty(name);
                    return member != null ? Convert.ToString(member.GetValue(targetObject, null), CultureInfo.CurrentCulture) : m.Value;
                }
                return property != null ? Convert.ToString(property.GetValue(rule.BaseProperties, null), CultureInfo.CurrentCulture) : m.Value;
            });
        }
        public override string ToString() { return GetType().Name + " " + Id; }
    }
    public class RuleRequiredFieldProperties : RuleBaseProperties {
        public RuleRequiredFieldProperties() { MessageTemplateMustNotBeEmpty = "\"{TargetPropertyName}\" must not be empty."; }
        public string MessageTemplateMustNotBeEmpty { get; set; }
    }
    public class RuleRequiredField : RuleBase {
        public RuleRequiredField(string id, Type targetType, string targetPropertyName) : base(new RuleRequiredFieldProperties()) {
            Properties.Id = id; Properties.TargetType = targetType; Properties.TargetPropertyName = targetPropertyName;
        }
        public RuleRequiredFieldProperties Properties { get { return (RuleRequiredFieldProperties)BaseProperties; } }
        protected override bool IsValueValid(object value, object target) {
            return !IsEmpty(value) && !(value is string && ((string)value).Trim().Length == 0);
        }
        protected override string GetMessageTemplate() { return Properties.MessageTemplateMustNotBeEmpty; }
    }
    public class RuleRegularExpressionProperties : RuleBaseProperties {
        public RuleRegularExpressionProperties() { MessageTemplateMustMatchPattern = "\"{TargetPropertyName}\" must match the pattern \"{Pattern}\"."; }
        public string Pattern { get; set; }
        public string MessageTemplateMustMatchPattern { get; set; }
    }
    public class RuleRegularExpression : RuleBase {
        public RuleRegularExpression(string id, Type targetType, string targetPropertyName, string pattern) : base(new RuleRegularExpressionProperties()) {
            Properties.Id = id; Properties.TargetType = targetType; Properties.TargetPropertyName = targetPropertyName; Properties.Pattern = pattern;
        }
        public RuleRegularExpressionProperties Properties { get { return (RuleRegularExpressionProperties)BaseProperties; } }
        protected override bool IsValueValid(object value, object target) {
            return Regex.IsMatch(Convert.ToString(value, CultureInfo.InvariantCulture) ?? "", Properties.Pattern ?? "");
        }
        protected override string GetMessageTemplate() { return Properties.MessageTemplateMustMatchPattern; }
    }
    public class RuleStringComparisonProperties : RuleBaseProperties {
        public RuleStringComparisonProperties() {
            MessageTemplateMustContain = "\"{TargetPropertyName}\" must contain \"{OperandValue}\".";
            MessageTemplateMustEndWith = "\"{TargetPropertyName}\" must end with \"{OperandValue}\".";
            MessageTemplateMustBeEqual = "\"{TargetPropertyName}\" must be equal to \"{OperandValue}\".";
            MessageTemplateMustNotBeEqual = "\"{TargetPropertyName}\" must not be equal to \"{OperandValue}\".";
            MessageTemplateMustBeginWith = "\"{TargetPropertyName}\" must begin with \"{OperandValue}\".";
        }
        public StringComparisonType OperatorType { get; set; }
        public string OperandValue { get; set; }
        public bool IgnoreCase { get; set; }
        public string MessageTemplateMustContain { get; set; }
        public string MessageTemplateMustEndWith { get; set; }
        public string MessageTemplateMustBeEqual { get; set; }
        public string MessageTemplateMustNotBeEqual { get; set; }
        public string MessageTemplateMustBeginWith { get; set; }
    }
    public class RuleStringComparison : RuleBase {
        public RuleStringComparison(string id, Type targetType, string targetPropertyName, StringComparisonType operatorType, string operandValue) : base(new RuleStringComparisonProperties()) {
            Properties.Id = id; Properties.TargetType = targetType; Properties.TargetPropertyName = targetPropertyName;
            Properties.OperatorType = operatorType; Properties.OperandValue = operandValue;
        }
        public RuleStringComparisonProperties Properties { get { return (RuleStringComparisonProperties)BaseProperties; } }
        protected override bool IsValueValid(object value, object target) {
            string text = Convert.ToString(value, CultureInfo.InvariantCulture) ?? "";
            string operand = Properties.OperandValue ?? "";
            StringComparison comparison = Properties.IgnoreCase ? StringComparison.CurrentCultureIgnoreCase : StringComparison.CurrentCulture;
            switch(Properties.OperatorType) {
                case StringComparisonType.Contains: return text.IndexOf(operand, comparison) >= 0;
                case StringComparisonType.StartsWith: return text.StartsWith(operand, comparison);
                case StringComparisonType.EndsWith: return text.EndsWith(operand, comparison);
                case StringComparisonType.NotEquals: return !string.Equals(text, operand, comparison);
                default: return string.Equals(text, operand, comparison);
            }
        }
        protected override string GetMessageTemplate() {
            switch(Properties.OperatorType) {
                case StringComparisonType.Contains: return Properties.MessageTemplateMustContain;
                case StringComparisonType.StartsWith: return Properties.MessageTemplateMustBeginWith;
                case StringComparisonType.EndsWith: return Properties.MessageTemplateMustEndWith;
                case StringComparisonType.NotEquals: return Properties.MessageTemplateMustNotBeEqual;
                default: return Properties.MessageTemplateMustBeEqual;
            }
        }
    }
    public interface IRuleValueComparisonProperties : IRuleBaseProperties {
        ValueComparisonType OperatorType { get; set; }
        object RightOperand { get; set; }
        string RightOperandExpression { get; set; }
        Type TargetCollectionOwnerType { get; set; }
        string MessageTemplateMustBeEqualToOperand { get; set; }
        string MessageTemplateMustNotBeEqualToOperand { get; set; }
        string MessageTemplateMustBeGreaterThanOperand { get; set; }
        string MessageTemplateMustBeGreaterThanOrEqualToOperand { get; set; }
        string MessageTemplateMustBeLessThanOperand { get; set; }
        string MessageTemplateMustBeLessThanOrEqualToOperand { get; set; }
    }
    public class RuleValueComparisonProperties : RuleBaseProperties, IRuleValueComparisonProperties {
        public RuleValueComparisonProperties() {
            MessageTemplateMustBeEqualToOperand = "\"{TargetPropertyName}\" must be equal to {RightOperand}.";
            MessageTemplateMustNotBeEqualToOperand = "\"{TargetPropertyName}\" must not be equal to {RightOperand}.";
            MessageTemplateMustBeGreaterThanOperand = "\"{TargetPropertyName}\" must be greater than {RightOperand}.";
            MessageTemplateMustBeGreaterThanOrEqualToOperand = "\"{TargetPropertyName}\" must be greater than or equal to {RightOperand}.";
            MessageTemplateMustBeLessThanOperand = "\"{TargetPropertyName}\" must be less than {RightOperand}.";
            MessageTemplateMustBeLessThanOrEqualToOperand = "\"{TargetPropertyName}\" must be less than or equal to {RightOperand}.";
        }
        public ValueComparisonType OperatorType { get; set; }
        public object RightOperand { get; set; }
        public string RightOperandExpression { get; set; }
        public Type TargetCollectionOwnerType { get; set; }
        public string MessageTemplateMustBeEqualToOperand { get; set; }
        public string MessageTemplateMustNotBeEqualToOperand { get; set; }
        public string MessageTemplateMustBeGreaterThanOperand { get; set; }
        public string MessageTemplateMustBeGreaterThanOrEqualToOperand { get; set; }
        public string MessageTemplateMustBeLessThanOperand { get; set; }
        public string MessageTemplateMustBeLessThanOrEqualToOperand { get; set; }
    }
    public class RuleValueComparison : RuleBase {
        public RuleValueComparison(string id, Type targetType, string targetPropertyName, ValueComparisonType operatorType, object rightOperand) : base(new RuleValueComparisonProperties()) {
            BaseProperties.Id = id; BaseProperties.TargetType = targetType; BaseProperties.TargetPropertyName = targetPropertyName;
            Properties.OperatorType = operatorType; Properties.RightOperand = rightOperand;
        }
        public IRuleValueComparisonProperties Properties { get { return (RuleValueComparisonProperties)BaseProperties; } }
        protected override bool IsValueValid(object value, object target) {
            // The stub compares only with the fixed RightOperand and never reads
            // RightOperandExpression or TargetCollectionOwnerType. The framework evaluates
            // RightOperandExpression against the target object when it is set.
            int compared = RuleRange.CompareValues(value, Properties.RightOperand);
            switch(Properties.OperatorType) {
                case ValueComparisonType.NotEquals: return compared != 0;
                case ValueComparisonType.GreaterThan: return compared > 0;
                case ValueComparisonType.GreaterThanOrEqual: return compared >= 0;
                case ValueComparisonType.LessThan: return compared < 0;
                case ValueComparisonType.LessThanOrEqual: return compared <= 0;
                default: return compared == 0;
            }
        }
        protected override string GetMessageTemplate() {
            switch(Properties.OperatorType) {
                case ValueComparisonType.NotEquals: return Properties.MessageTemplateMustNotBeEqualToOperand;
                case ValueComparisonType.GreaterThan: return Properties.MessageTemplateMustBeGreaterThanOperand;
                case ValueComparisonType.GreaterThanOrEqual: return Properties.MessageTemplateMustBeGreaterThanOrEqualToOperand;
                case ValueComparisonType.LessThan: return Properties.MessageTemplateMustBeLessThanOperand;
                case ValueComparisonType.LessThanOrEqual: return Properties.MessageTemplateMustBeLessThanOrEqualToOperand;
                default: return Properties.MessageTemplateMustBeEqualToOperand;
            }
        }
    }
    public interface IRuleRangeProperties : IRuleBaseProperties {
        object MinimumValue { get; set; }
        object MaximumValue { get; set; }
        string MinimumValueExpression { get; set; }
        string MaximumValueExpression { get; set; }
        Type TargetCollectionOwnerType { get; set; }
        string MessageTemplateMustBeInRange { get; set; }
    }
    public class RuleRangeProperties : RuleBaseProperties, IRuleRangeProperties {
        public RuleRangeProperties() { MessageTemplateMustBeInRange = "\"{TargetPropertyName}\" must be from {MinimumValue} to {MaximumValue}."; }
        public object MinimumValue { get; set; }
        public object MaximumValue { get; set; }
        public string MinimumValueExpression { get; set; }
        public string MaximumValueExpression { get; set; }
        public Type TargetCollectionOwnerType { get; set; }
        public string MessageTemplateMustBeInRange { get; set; }
    }
    public class RuleRange : RuleBase {
        public RuleRange(string id, Type targetType, string targetPropertyName, object minimumValue, object maximumValue) : base(new RuleRangeProperties()) {
            BaseProperties.Id = id; BaseProperties.TargetType = targetType; BaseProperties.TargetPropertyName = targetPropertyName;
            Properties.MinimumValue = minimumValue; Properties.MaximumValue = maximumValue;
        }
        public IRuleRangeProperties Properties { get { return (RuleRangeProperties)BaseProperties; } }
        protected override bool IsValueValid(object value, object target) {
            // Only the fixed MinimumValue and MaximumValue are compared; this stub never reads
            // MinimumValueExpression, MaximumValueExpression or TargetCollectionOwnerType. The
            // framework evaluates the two expressions against the target object when they are set.
            return CompareValues(value, Properties.MinimumValue) >= 0 && CompareValues(value, Properties.MaximumValue) <= 0;
        }
        protected override string GetMessageTemplate() { return Properties.MessageTemplateMustBeInRange; }
        /// <summary>Compares two values, the right one converted to the left one's type first.</summary>
        internal static int CompareValues(object left, object right) {
            if(left == null || right == null) return left == null ? (right == null ? 0 : -1) : 1;
            if(left.GetType() != right.GetType()) right = Convert.ChangeType(right, Nullable.GetUnderlyingType(left.GetType()) ?? left.GetType(), CultureInfo.InvariantCulture);
            return Comparer<object>.Default.Compare(left, right);
        }
    }
    /// <summary>The rules that the application registered, found by the type and member they check.</summary>
    public class RuleSet {
        readonly List<IRule> registeredRules = new List<IRule>();
        public IList<IRule> RegisteredRules { get { return registeredRules; } }
        public IList<IRule> GetRulesForMember(Type type, string memberName) {
            return registeredRules.Where(r => r.Properties.TargetType != null && r.Properties.TargetType.IsAssignableFrom(type) && r.Properties.TargetPropertyName == memberName).ToList();
        }
    }
    public static class Validator {
        static readonly RuleSet ruleSet = new RuleSet();
        public static RuleSet RuleSet { get { return ruleSet; } }
    }
}

namespace DevExpress.ExpressApp.Validation {
    /// <summary>The platform-independent validation module; its rules live in Validator.RuleSet.</summary>
    public sealed class ValidationModule : ModuleBase { }
    /// <summary>Gives each property editor of the view (and the view's list editor) the rules of its member, for the platform to check in place.</summary>
    public abstract class InplaceEditorsValidationControllerBase : ViewController {
        public static string GetErrorImageName(ValidationResultType resultType) {
            return resultType == ValidationResultType.Valid ? "State_Validation_Valid" : "State_Validation_" + resultType;
        }
        public static ImageInfo GetErrorImageInfo(ValidationResultType resultType) {
            string name = GetErrorImageName(resultType);
            return new ImageInfo(name, null) { ImageUrl = "Images/" + name + ".png" };
        }
        protected abstract void ApplyListEditorValidationSettings(ListEditor listEditor);
        protected abstract void ApplyPropertyEditorValidationSettings(PropertyEditor propertyEditor, IList<IRule> ruleList);
        /// <summary>The registered rules that check the member; with includeRequired false the required-field rules are left out.</summary>
        protected IList<IRule> GetRuleListForMember(Type type, string memberName, bool includeRequired) {
            IList<IRule> rules = Validator.RuleSet.GetRulesForMember(type, memberName);
            return includeRequired ? rules : rules.Where(r => !(r is RuleRequiredField)).ToList();
        }
        /// <summary>A property editor made its control: give it the rules of its member.</summary>
        protected void PropertyEditor_ControlCreated(object sender, EventArgs e) {
            PropertyEditor propertyEditor = sender as PropertyEditor;
            if(propertyEditor != null && propertyEditor.MemberInfo != null && propertyEditor.MemberInfo.Owner != null) {
                ApplyPropertyEditorValidationSettings(propertyEditor, GetRuleListForMember(propertyEditor.MemberInfo.Owner.Type, propertyEditor.MemberInfo.Name, true));
            }
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            ListView listView = View as ListView;
            if(listView != null && listView.Editor != null) ApplyListEditorValidationSettings(listView.Editor);
            CompositeView compositeView = View as CompositeView;
            if(compositeView != null) {
                foreach(PropertyEditor propertyEditor in compositeView.GetItems<PropertyEditor>()) {
                    if(propertyEditor.Control != null) PropertyEditor_ControlCreated(propertyEditor, EventArgs.Empty);
                }
            }
        }
        /// <summary>Called before the view's controls go (here: when the controller leaves its view).</summary>
        protected virtual void OnViewControlsDestroying() { }
        protected override void OnDeactivated() {
            OnViewControlsDestroying();
            base.OnDeactivated();
        }
    }
}

namespace DevExpress.ExpressApp.Validation.AllContextsView {
    /// <summary>The results of a validation in every context, shown in a detail view.</summary>
    public class ValidationResults : INotifyPropertyChanged {
        readonly List<ContextValidationResult> results = new List<ContextValidationResult>();
        bool highlightErrors;
        public event PropertyChangedEventHandler PropertyChanged;
        public IList<ContextValidationResult> Results { get { return results; } }
        public bool HighlightErrors {
            get { return highlightErrors; }
            set {
                if(highlightErrors == value) return;
                highlightErrors = value;
                if(PropertyChanged != null) PropertyChanged(this, new PropertyChangedEventArgs("HighlightErrors"));
            }
        }
    }
    /// <summary>One context's outcome.</summary>
    public class ContextValidationResult {
        public ContextValidationResult(string context, ValidationState outcome) { Context = context; ContextValidationOutcome = outcome; }
        public string Context { get; private set; }
        public ValidationState ContextValidationOutcome { get; private set; }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>A view controller for views of TView that show objects of TObject.</summary>
    public class ObjectViewController<TView, TObject> : ViewController<TView> where TView : View {
        public ObjectViewController() { TargetObjectType = typeof(TObject); }
        public TObject ViewCurrentObject { get { return View != null && View.CurrentObject is TObject ? (TObject)View.CurrentObject : default(TObject); } }
    }
    public partial class CriteriaWrapper {
        /// <summary>A read-only parameter's current value; any other value as it is.</summary>
        public static object TryGetReadOnlyParameterValue(object value) {
            IReadOnlyParameter parameter = value as IReadOnlyParameter;
            return parameter != null ? parameter.CurrentValue : value;
        }
    }
    /// <summary>A named value computed when it is read (e.g. the current date or user).</summary>
    public interface IReadOnlyParameter {
        string Name { get; }
        object CurrentValue { get; }
    }
}

namespace DevExpress.ExpressApp.Utils {
    public partial class ImageInfo {
        /// <summary>Where a browser loads the image from (web platform).</summary>
        public string ImageUrl { get; set; }
    }
}

namespace DevExpress.ExpressApp.SystemModule {
    /// <summary>Exports the list view's data; here only its activation is kept.</summary>
    public class ExportController : ViewController { }
}
