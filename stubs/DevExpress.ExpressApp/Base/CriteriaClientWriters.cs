// Stand-in for the outside data library's criteria copy and its two client writers (OData filter text, JS filter array) that fragment 054's ODataCriteriaVisitor uses.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using DevExpress.Data.Filtering;

namespace DevExpress.Data.Filtering {
    public abstract partial class CriteriaOperator {
        /// <summary>A deep copy: every operator and operand is new, so the copy can be changed in place.</summary>
        public static CriteriaOperator Clone(CriteriaOperator criteria) {
            return ReferenceEquals(criteria, null) ? null : criteria.Accept(new CriteriaCloner());
        }
        sealed class CriteriaCloner : IClientCriteriaVisitor<CriteriaOperator> {
            CriteriaOperator C(CriteriaOperator c) { return ReferenceEquals(c, null) ? null : c.Accept(this); }
            IEnumerable<CriteriaOperator> C(IEnumerable<CriteriaOperator> list) { return list.Select(C).ToList(); }
            public CriteriaOperator Visit(BetweenOperator o) { return new BetweenOperator(C(o.TestExpression), C(o.BeginExpression), C(o.EndExpression)); }
            public CriteriaOperator Visit(BinaryOperator o) { return new BinaryOperator(C(o.LeftOperand), C(o.RightOperand), o.OperatorType); }
            public CriteriaOperator Visit(UnaryOperator o) { return new UnaryOperator(o.OperatorType, C(o.Operand)); }
            public CriteriaOperator Visit(InOperator o) { return new InOperator(C(o.LeftOperand), C(o.Operands)); }
            public CriteriaOperator Visit(GroupOperator o) { return new GroupOperator(o.OperatorType, C(o.Operands)); }
            public CriteriaOperator Visit(OperandValue o) {
                var parameter = o as OperandParameter;
                if(parameter != null) return new OperandParameter(parameter.ParameterName, parameter.Value);
                return o is ConstantValue ? new ConstantValue(o.Value) : new OperandValue(o.Value);
            }
            public CriteriaOperator Visit(FunctionOperator o) { return new FunctionOperator(o.OperatorType, C(o.Operands)); }
            public CriteriaOperator Visit(OperandProperty o) { return new OperandProperty(o.PropertyName); }
            public CriteriaOperator Visit(AggregateOperand o) { return new AggregateOperand((OperandProperty)C(o.CollectionProperty), C(o.AggregatedExpression), o.AggregateType, C(o.Condition)); }
            public CriteriaOperator Visit(JoinOperand o) { return new JoinOperand(o.JoinTypeName, C(o.Condition), o.AggregateType, C(o.AggregatedExpression)); }
        }
    }
}

namespace DevExpress.Data.WcfLinq.Helpers {
    /// <summary>Writes criteria as an OData $filter expression ("Name eq 'A' and Age gt 3"); property paths use '/'.</summary>
    public class CriteriaToString : ICriteriaVisitor<string>, IClientCriteriaVisitor<string> {
        static readonly string[] binarySigns = { "eq", "ne", "gt", "lt", "le", "ge" };
        public CriteriaToString(Type objectType) { ObjectType = objectType; }
        public Type ObjectType { get; private set; }
        public string Process(CriteriaOperator criteria) { return ReferenceEquals(criteria, null) ? string.Empty : criteria.Accept(this); }
        static string Literal(object value) {
            if(value == null) return "null";
            if(value is string) return "'" + ((string)value).Replace("'", "''") + "'";
            if(value is bool) return (bool)value ? "true" : "false";
            if(value is DateTime) return "datetime'" + ((DateTime)value).ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture) + "'";
            if(value is Guid) return "guid'" + value + "'";
            if(value is decimal) return Convert.ToString(value, CultureInfo.InvariantCulture) + "M";
            if(value is Enum) return Convert.ToInt64(value).ToString(CultureInfo.InvariantCulture);
            return Convert.ToString(value, CultureInfo.InvariantCulture);
        }
        public string Visit(BetweenOperator o) {
            string test = Process(o.TestExpression);
            return "(" + test + " ge " + Process(o.BeginExpression) + " and " + test + " le " + Process(o.EndExpression) + ")";
        }
        public string Visit(BinaryOperator o) { return "(" + Process(o.LeftOperand) + " " + binarySigns[(int)o.OperatorType] + " " + Process(o.RightOperand) + ")"; }
        public string Visit(UnaryOperator o) {
            switch(o.OperatorType) {
                case UnaryOperatorType.Not: return "not (" + Process(o.Operand) + ")";
                case UnaryOperatorType.IsNull: return "(" + Process(o.Operand) + " eq null)";
                case UnaryOperatorType.Minus: return "-" + Process(o.Operand);
                case UnaryOperatorType.Plus: return Process(o.Operand);
                default: throw new NotSupportedException("OData has no operator for " + o.OperatorType + ".");
            }
        }
        public string Visit(InOperator o) {
            string left = Process(o.LeftOperand);
            if(o.Operands.Count == 0) return "false";
            return "(" + string.Join(" or ", o.Operands.Select(v => left + " eq " + Process(v))) + ")";
        }
        public string Visit(GroupOperator o) {
            if(o.Operands.Count == 0) return string.Empty;
            return "(" + string.Join(o.OperatorType == GroupOperatorType.And ? " and " : " or ", o.Operands.Select(Process)) + ")";
        }
        public string Visit(OperandValue o) { return Literal(o.Value); }
        public string Visit(FunctionOperator o) {
            var args = o.Operands.Select(Process).ToList();
            switch(o.OperatorType) {
                case FunctionOperatorType.Contains: return "substringof(" + args[1] + ", " + args[0] + ")";
                case FunctionOperatorType.StartsWith: return "startswith(" + args[0] + ", " + args[1] + ")";
                case FunctionOperatorType.EndsWith: return "endswith(" + args[0] + ", " + args[1] + ")";
                case FunctionOperatorType.Len: return "length(" + args[0] + ")";
                case FunctionOperatorType.Upper: return "toupper(" + args[0] + ")";
                case FunctionOperatorType.Lower: return "tolower(" + args[0] + ")";
                case FunctionOperatorType.Concat: return args.Aggregate((a, b) => "concat(" + a + ", " + b + ")");
                case FunctionOperatorType.IsNull: return args.Count == 1 ? "(" + args[0] + " eq null)" : throw new NotSupportedException("OData has no IsNull with a default.");
                case FunctionOperatorType.IsNullOrEmpty: return "(" + args[0] + " eq null or " + args[0] + " eq '')";
                default: throw new NotSupportedException("OData has no function for " + o.OperatorType + ".");
            }
        }
        public string Visit(OperandProperty o) { return o.PropertyName.Replace('.', '/'); }
        public string Visit(AggregateOperand o) { throw new NotSupportedException("Aggregates cannot be written as an OData filter."); }
        public string Visit(JoinOperand o) { throw new NotSupportedException("Joins cannot be written as an OData filter."); }
    }
    /// <summary>Writes criteria as the client's filter array: ["Name", "=", "A"], ["!", [...]], [[...], "and", [...]].</summary>
    public class CriteriaToJSArrayProcessor : ICriteriaVisitor<object>, IClientCriteriaVisitor<object> {
        static readonly string[] binarySigns = { "=", "<>", ">", "<", "<=", ">=" };
        public CriteriaToJSArrayProcessor(Type objectType) { ObjectType = objectType; }
        public Type ObjectType { get; private set; }
        public object Process(CriteriaOperator criteria) { return ReferenceEquals(criteria, null) ? null : criteria.Accept(this); }
        static object[] Group(IEnumerable<object> parts, string join) {
            var result = new List<object>();
            foreach(var part in parts) {
                if(result.Count > 0) result.Add(join);
                result.Add(part);
            }
            return result.ToArray();
        }
        string PropertyOf(CriteriaOperator operand) {
            var property = operand as OperandProperty;
            if(ReferenceEquals(property, null)) throw new NotSupportedException("The client filter compares a property with a value: " + operand + ".");
            return property.PropertyName;
        }
        object ValueOf(CriteriaOperator operand) {
            var value = operand as OperandValue;
            if(ReferenceEquals(value, null)) throw new NotSupportedException("The client filter compares a property with a value: " + operand + ".");
            return value.Value is Enum ? Convert.ToInt64(value.Value) : value.Value;
        }
        public object Visit(BetweenOperator o) {
            string property = PropertyOf(o.TestExpression);
            return new object[] { new object[] { property, ">=", ValueOf(o.BeginExpression) }, "and", new object[] { property, "<=", ValueOf(o.EndExpression) } };
        }
        public object Visit(BinaryOperator o) { return new object[] { PropertyOf(o.LeftOperand), binarySigns[(int)o.OperatorType], ValueOf(o.RightOperand) }; }
        public object Visit(UnaryOperator o) {
            switch(o.OperatorType) {
                case UnaryOperatorType.Not: return new object[] { "!", Process(o.Operand) };
                case UnaryOperatorType.IsNull: return new object[] { PropertyOf(o.Operand), "=", null };
                default: throw new NotSupportedException("The client filter has no operator for " + o.OperatorType + ".");
            }
        }
        public object Visit(InOperator o) {
            string property = PropertyOf(o.LeftOperand);
            return Group(o.Operands.Select(v => (object)new object[] { property, "=", ValueOf(v) }), "or");
        }
        public object Visit(GroupOperator o) { return Group(o.Operands.Select(Process), o.OperatorType == GroupOperatorType.And ? "and" : "or"); }
        public object Visit(OperandValue o) { return o.Value; }
        public object Visit(FunctionOperator o) {
            switch(o.OperatorType) {
                case FunctionOperatorType.Contains: return new object[] { PropertyOf(o.Operands[0]), "contains", ValueOf(o.Operands[1]) };
                case FunctionOperatorType.StartsWith: return new object[] { PropertyOf(o.Operands[0]), "startswith", ValueOf(o.Operands[1]) };
                case FunctionOperatorType.EndsWith: return new object[] { PropertyOf(o.Operands[0]), "endswith", ValueOf(o.Operands[1]) };
                case FunctionOperatorType.IsNullOrEmpty: return new object[] { new object[] { PropertyOf(o.Operands[0]), "=", null }, "or", new object[] { PropertyOf(o.Operands[0]), "=", "" } };
                default: throw new NotSupportedException("The client filter has no function for " + o.OperatorType + ".");
            }
        }
        public object Visit(OperandProperty o) { return o.PropertyName; }
        public object Visit(AggregateOperand o) { throw new NotSupportedException("Aggregates cannot be written as a client filter."); }
        public object Visit(JoinOperand o) { throw new NotSupportedException("Joins cannot be written as a client filter."); }
    }
}
