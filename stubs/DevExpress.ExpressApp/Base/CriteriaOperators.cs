// Stand-in for the outside data library's criteria language, as the security fragment uses it: the remaining operators, a parser for the text form, visitors and patchers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.Data.Filtering {
    public interface ICriteriaVisitor<T> {
        T Visit(BetweenOperator theOperator);
        T Visit(BinaryOperator theOperator);
        T Visit(UnaryOperator theOperator);
        T Visit(InOperator theOperator);
        T Visit(GroupOperator theOperator);
        T Visit(OperandValue theOperand);
        T Visit(FunctionOperator theOperator);
    }
    public interface IClientCriteriaVisitor<T> : ICriteriaVisitor<T> {
        T Visit(OperandProperty theOperand);
        T Visit(AggregateOperand theOperand);
        T Visit(JoinOperand theOperand);
    }
    public class UserValueProcessingEventArgs : EventArgs {
        public UserValueProcessingEventArgs(string tag, string data, object value) { Tag = tag; Data = data; Value = value; }
        public string Tag { get; set; }
        public string Data { get; set; }
        public object Value { get; set; }
        public bool Handled { get; set; }
    }
    public class CriteriaOperatorCollection : List<CriteriaOperator> {
        public CriteriaOperatorCollection() { }
        public CriteriaOperatorCollection(IEnumerable<CriteriaOperator> items) : base(items) { }
    }
    public abstract partial class CriteriaOperator {
        public abstract T Accept<T>(ICriteriaVisitor<T> visitor);
        /// <summary>Raised for a value written {tag#data} in criteria text; a handler gives the value.</summary>
        public static event EventHandler<UserValueProcessingEventArgs> UserValueParse;
        /// <summary>Raised when a value of no known kind is written as text; a handler gives its tag and data.</summary>
        public static event EventHandler<UserValueProcessingEventArgs> UserValueToString;
        /// <summary>Reads criteria text; {0}-style ? placeholders take the parameters in order.</summary>
        public static CriteriaOperator Parse(string criteria, params object[] parameters) {
            if(string.IsNullOrWhiteSpace(criteria)) return null;
            return new CriteriaParser(criteria, parameters).ParseAll();
        }
        public static bool CriterionEquals(CriteriaOperator left, CriteriaOperator right) {
            if(ReferenceEquals(left, right)) return true;
            if(ReferenceEquals(left, null) || ReferenceEquals(right, null)) return false;
            return left.ToString() == right.ToString();
        }
        public static CriteriaOperator And(params CriteriaOperator[] operands) { return GroupOperator.Combine(GroupOperatorType.And, operands); }
        public static CriteriaOperator Or(params CriteriaOperator[] operands) { return GroupOperator.Combine(GroupOperatorType.Or, operands); }
        public static CriteriaOperator operator &(CriteriaOperator left, CriteriaOperator right) { return GroupOperator.Combine(GroupOperatorType.And, left, right); }
        public static CriteriaOperator operator |(CriteriaOperator left, CriteriaOperator right) { return GroupOperator.Combine(GroupOperatorType.Or, left, right); }
        public static CriteriaOperator operator !(CriteriaOperator operand) { return ReferenceEquals(operand, null) ? null : new NotOperator(operand); }
        internal static object ParseUserValue(string tag, string data) {
            var args = new UserValueProcessingEventArgs(tag, data, null);
            if(UserValueParse != null) UserValueParse(null, args);
            if(!args.Handled) throw new FormatException(string.Format("The value {{{0}#{1}}} cannot be read.", tag, data));
            return args.Value;
        }
        internal static string ValueToString(object value) {
            if(value == null) return "null";
            if(value is string) return "'" + ((string)value).Replace("'", "''") + "'";
            if(value is bool) return (bool)value ? "True" : "False";
            if(value is Guid) return "{" + value + "}";
            if(value is Enum || value.GetType().IsPrimitive || value is decimal) return Convert.ToString(value, CultureInfo.InvariantCulture);
            if(value is DateTime) return "#" + ((DateTime)value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) + "#";
            var args = new UserValueProcessingEventArgs(null, null, value);
            if(UserValueToString != null) UserValueToString(null, args);
            if(args.Handled) return "{" + args.Tag + "#" + args.Data + "}";
            return "'" + value + "'";
        }
        protected static bool IsTrue(object value) { return value is bool && (bool)value; }
    }
    public partial class OperandProperty {
        public override T Accept<T>(ICriteriaVisitor<T> visitor) {
            var client = visitor as IClientCriteriaVisitor<T>;
            if(client == null) throw new InvalidOperationException("The visitor does not handle properties.");
            return client.Visit(this);
        }
    }
    public partial class OperandValue {
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
    }
    public partial class BinaryOperator {
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
    }
    /// <summary>A value that stays the same wherever the criteria goes.</summary>
    public class ConstantValue : OperandValue {
        public ConstantValue(object value) : base(value) { }
    }
    /// <summary>A named value that the caller supplies.</summary>
    public class OperandParameter : OperandValue {
        public OperandParameter(string parameterName, object value) : base(value) { ParameterName = parameterName; }
        public string ParameterName { get; private set; }
    }
    public enum GroupOperatorType { And, Or }
    public class GroupOperator : CriteriaOperator {
        public GroupOperator(GroupOperatorType type, IEnumerable<CriteriaOperator> operands) {
            OperatorType = type;
            Operands = new CriteriaOperatorCollection(operands.Where(o => !ReferenceEquals(o, null)));
        }
        public GroupOperator(GroupOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public GroupOperatorType OperatorType { get; private set; }
        public CriteriaOperatorCollection Operands { get; private set; }
        /// <summary>Joins the operands that are not null; one operand stands alone.</summary>
        public static CriteriaOperator Combine(GroupOperatorType type, params CriteriaOperator[] operands) {
            var list = operands.Where(o => !ReferenceEquals(o, null)).ToList();
            if(list.Count == 0) return null;
            if(list.Count == 1) return list[0];
            return new GroupOperator(type, list);
        }
        public override object Evaluate(object obj) {
            return OperatorType == GroupOperatorType.And ? Operands.All(o => IsTrue(o.Evaluate(obj))) : Operands.Any(o => IsTrue(o.Evaluate(obj)));
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
        public override string ToString() {
            // Each operand is put in parentheses, so [A] = 1 And [B] = 2 comes out here as ([A] =
            // 1) And ([B] = 2), which the data library writes without them; CriterionEquals
            // compares this text.
            return string.Join(" " + OperatorType + " ", Operands.Select(o => "(" + o + ")"));
        }
    }
    public enum UnaryOperatorType { BitwiseNot, Plus, Minus, Not, IsNull }
    public class UnaryOperator : CriteriaOperator {
        public UnaryOperator(UnaryOperatorType operatorType, CriteriaOperator operand) { OperatorType = operatorType; Operand = operand; }
        public UnaryOperator(UnaryOperatorType operatorType, string propertyName) : this(operatorType, new OperandProperty(propertyName)) { }
        public UnaryOperatorType OperatorType { get; private set; }
        public CriteriaOperator Operand { get; private set; }
        public override object Evaluate(object obj) {
            object value = Operand.Evaluate(obj);
            switch(OperatorType) {
                case UnaryOperatorType.Not: return !IsTrue(value);
                case UnaryOperatorType.IsNull: return value == null;
                // Negation goes through decimal here, so an int 3 gives -3m, while the data
                // library's evaluator keeps the operand's numeric type; BitwiseNot likewise always
                // gives a long.
                case UnaryOperatorType.Minus: return value == null ? null : (object)(-Convert.ToDecimal(value));
                case UnaryOperatorType.BitwiseNot: return value == null ? null : (object)(~Convert.ToInt64(value));
                default: return value;
            }
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
        public override string ToString() {
            switch(OperatorType) {
                case UnaryOperatorType.Not: return "Not (" + Operand + ")";
                case UnaryOperatorType.IsNull: return Operand + " Is Null";
                case UnaryOperatorType.Minus: return "-" + Operand;
                case UnaryOperatorType.BitwiseNot: return "~" + Operand;
                default: return "+" + Operand;
            }
        }
    }
    public class NotOperator : UnaryOperator {
        public NotOperator(CriteriaOperator operand) : base(UnaryOperatorType.Not, operand) { }
    }
    public class NullOperator : UnaryOperator {
        public NullOperator(CriteriaOperator operand) : base(UnaryOperatorType.IsNull, operand) { }
        public NullOperator(string propertyName) : base(UnaryOperatorType.IsNull, propertyName) { }
    }
    /// <summary>
    /// Only these kinds exist here, while the data library's enum has many more, such as Trim,
    /// Substring and the date functions; text naming one of those is read by this parser as a
    /// Custom function, which fails on evaluation unless something was registered under that name.
    /// </summary>
    public enum FunctionOperatorType { None, Custom, Iif, IsNull, IsNullOrEmpty, Len, Upper, Lower, Concat, Contains, StartsWith, EndsWith }
    public class FunctionOperator : CriteriaOperator {
        /// <summary>Functions of the Custom kind that a program adds, by name.</summary>
        static readonly Dictionary<string, Func<object[], object>> customFunctions = new Dictionary<string, Func<object[], object>>(StringComparer.OrdinalIgnoreCase);
        public FunctionOperator(FunctionOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public FunctionOperator(FunctionOperatorType type, IEnumerable<CriteriaOperator> operands) {
            OperatorType = type;
            Operands = new CriteriaOperatorCollection(operands);
        }
        public FunctionOperatorType OperatorType { get; private set; }
        public CriteriaOperatorCollection Operands { get; private set; }
        /// <summary>
        /// The data library registers ICustomFunctionOperator objects through
        /// CriteriaOperator.RegisterCustomFunction; this stub keeps a table of delegates by name
        /// instead, where names match in any letter case and a second registration under a name
        /// replaces the first.
        /// </summary>
        public static void RegisterCustomFunction(string name, Func<object[], object> function) {
            lock(customFunctions) customFunctions[name] = function;
        }
        public override object Evaluate(object obj) {
            switch(OperatorType) {
                case FunctionOperatorType.Iif:
                    for(int i = 0; i + 1 < Operands.Count; i += 2) {
                        if(IsTrue(Operands[i].Evaluate(obj))) return Operands[i + 1].Evaluate(obj);
                    }
                    return Operands.Count % 2 == 1 ? Operands[Operands.Count - 1].Evaluate(obj) : null;
                case FunctionOperatorType.IsNull:
                    object first = Operands[0].Evaluate(obj);
                    return Operands.Count == 1 ? (object)(first == null) : first ?? Operands[1].Evaluate(obj);
                case FunctionOperatorType.IsNullOrEmpty: return string.IsNullOrEmpty(Convert.ToString(Operands[0].Evaluate(obj)));
                case FunctionOperatorType.Len: { object v = Operands[0].Evaluate(obj); return v == null ? null : (object)v.ToString().Length; }
                case FunctionOperatorType.Upper: { object v = Operands[0].Evaluate(obj); return v == null ? null : v.ToString().ToUpperInvariant(); }
                case FunctionOperatorType.Lower: { object v = Operands[0].Evaluate(obj); return v == null ? null : v.ToString().ToLowerInvariant(); }
                case FunctionOperatorType.Concat: return string.Concat(Operands.Select(o => o.Evaluate(obj)));
                case FunctionOperatorType.Contains: return Convert.ToString(Operands[0].Evaluate(obj)).Contains(Convert.ToString(Operands[1].Evaluate(obj)));
                case FunctionOperatorType.StartsWith: return Convert.ToString(Operands[0].Evaluate(obj)).StartsWith(Convert.ToString(Operands[1].Evaluate(obj)));
                case FunctionOperatorType.EndsWith: return Convert.ToString(Operands[0].Evaluate(obj)).EndsWith(Convert.ToString(Operands[1].Evaluate(obj)));
                case FunctionOperatorType.Custom:
                    string name = Convert.ToString(((OperandValue)Operands[0]).Value);
                    Func<object[], object> function;
                    lock(customFunctions) {
                        if(!customFunctions.TryGetValue(name, out function)) throw new InvalidOperationException(string.Format("The function '{0}' is not registered.", name));
                    }
                    return function(Operands.Skip(1).Select(o => o.Evaluate(obj)).ToArray());
                default: throw new NotSupportedException(OperatorType.ToString());
            }
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
        public override string ToString() {
            if(OperatorType == FunctionOperatorType.Custom) {
                return ((OperandValue)Operands[0]).Value + "(" + string.Join(", ", Operands.Skip(1).Select(o => o.ToString())) + ")";
            }
            return OperatorType + "(" + string.Join(", ", Operands.Select(o => o.ToString())) + ")";
        }
    }
    public class InOperator : CriteriaOperator {
        public InOperator(CriteriaOperator leftOperand, IEnumerable<CriteriaOperator> operands) { LeftOperand = leftOperand; Operands = new CriteriaOperatorCollection(operands); }
        public InOperator(string propertyName, IEnumerable values) : this(new OperandProperty(propertyName), values.Cast<object>().Select(v => (CriteriaOperator)new OperandValue(v))) { }
        public CriteriaOperator LeftOperand { get; private set; }
        public CriteriaOperatorCollection Operands { get; private set; }
        public override object Evaluate(object obj) {
            object left = LeftOperand.Evaluate(obj);
            return Operands.Any(o => object.Equals(left, o.Evaluate(obj)));
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
        public override string ToString() { return LeftOperand + " In (" + string.Join(", ", Operands.Select(o => o.ToString())) + ")"; }
    }
    public class BetweenOperator : CriteriaOperator {
        public BetweenOperator(CriteriaOperator testExpression, CriteriaOperator beginExpression, CriteriaOperator endExpression) {
            TestExpression = testExpression; BeginExpression = beginExpression; EndExpression = endExpression;
        }
        public CriteriaOperator TestExpression { get; private set; }
        public CriteriaOperator BeginExpression { get; private set; }
        public CriteriaOperator EndExpression { get; private set; }
        public override object Evaluate(object obj) {
            object value = TestExpression.Evaluate(obj);
            object begin = BeginExpression.Evaluate(obj);
            object end = EndExpression.Evaluate(obj);
            if(value == null || begin == null || end == null) return false;
            var comparable = (IComparable)value;
            return comparable.CompareTo(Convert.ChangeType(begin, value.GetType())) >= 0 && comparable.CompareTo(Convert.ChangeType(end, value.GetType())) <= 0;
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(this); }
        public override string ToString() { return TestExpression + " Between(" + BeginExpression + ", " + EndExpression + ")"; }
    }
    public enum Aggregate { Exists, Count, Max, Min, Avg, Sum, Single }
    public interface IAggregateOperand {
        CriteriaOperator Condition { get; }
        CriteriaOperator AggregatedExpression { get; }
        Aggregate AggregateType { get; }
    }
    /// <summary>An aggregate over a collection property: its elements that fit the condition, counted, tested or summed.</summary>
    public class AggregateOperand : CriteriaOperator, IAggregateOperand {
        public AggregateOperand(OperandProperty collectionProperty, CriteriaOperator aggregatedExpression, Aggregate aggregateType, CriteriaOperator condition) {
            CollectionProperty = collectionProperty; AggregatedExpression = aggregatedExpression; AggregateType = aggregateType; Condition = condition;
        }
        public OperandProperty CollectionProperty { get; private set; }
        public CriteriaOperator AggregatedExpression { get; private set; }
        public Aggregate AggregateType { get; private set; }
        public CriteriaOperator Condition { get; private set; }
        public override object Evaluate(object obj) {
            var collection = ReferenceEquals(CollectionProperty, null) ? null : CollectionProperty.Evaluate(obj) as IEnumerable;
            var items = collection == null ? new List<object>() : collection.Cast<object>().Where(i => ReferenceEquals(Condition, null) || IsTrue(Condition.Evaluate(i))).ToList();
            return Aggregates.Compute(AggregateType, items, AggregatedExpression);
        }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) {
            var client = visitor as IClientCriteriaVisitor<T>;
            if(client == null) throw new InvalidOperationException("The visitor does not handle aggregates.");
            return client.Visit(this);
        }
        public override string ToString() {
            string head = ReferenceEquals(CollectionProperty, null) ? "" : CollectionProperty.ToString();
            string body = "[" + (ReferenceEquals(Condition, null) ? "" : Condition.ToString()) + "]";
            if(AggregateType == Aggregate.Exists) return head + body;
            return head + body + "." + AggregateType + "(" + (ReferenceEquals(AggregatedExpression, null) ? "" : AggregatedExpression.ToString()) + ")";
        }
    }
    public class ContainsOperator : AggregateOperand {
        public ContainsOperator(OperandProperty collectionProperty, CriteriaOperator condition) : base(collectionProperty, null, Aggregate.Exists, condition) { }
        public ContainsOperator(string collectionProperty, CriteriaOperator condition) : this(new OperandProperty(collectionProperty), condition) { }
    }
    /// <summary>An aggregate over the objects of another type (by name) that fit the condition; there is no store to search here, so it works over no objects.</summary>
    public class JoinOperand : CriteriaOperator, IAggregateOperand {
        public JoinOperand(string joinTypeName, CriteriaOperator condition, Aggregate type, CriteriaOperator aggregatedExpression) {
            JoinTypeName = joinTypeName; Condition = condition; AggregateType = type; AggregatedExpression = aggregatedExpression;
        }
        public string JoinTypeName { get; private set; }
        public CriteriaOperator Condition { get; private set; }
        public CriteriaOperator AggregatedExpression { get; private set; }
        public Aggregate AggregateType { get; private set; }
        public override object Evaluate(object obj) { return Aggregates.Compute(AggregateType, new List<object>(), AggregatedExpression); }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) {
            var client = visitor as IClientCriteriaVisitor<T>;
            if(client == null) throw new InvalidOperationException("The visitor does not handle joins.");
            return client.Visit(this);
        }
        public override string ToString() { return "[<" + JoinTypeName + ">][" + Condition + "]" + (AggregateType == Aggregate.Exists ? "" : "." + AggregateType + "(" + AggregatedExpression + ")"); }
    }
    static class Aggregates {
        public static object Compute(Aggregate type, List<object> items, CriteriaOperator expression) {
            switch(type) {
                case Aggregate.Exists: return items.Count > 0;
                case Aggregate.Count: return items.Count;
                case Aggregate.Single: return items.Count == 1 ? (ReferenceEquals(expression, null) ? items[0] : expression.Evaluate(items[0])) : null;
            }
            // Max, Min, Avg and Sum are computed in decimal here, so Max over the ints 2 and 5
            // gives 5m, while the data library's evaluator keeps the values' own type for Max and
            // Min; elements whose expression gives null are skipped, and when none are left the
            // result is null.
            var values = items.Select(i => expression.Evaluate(i)).Where(v => v != null).Select(v => Convert.ToDecimal(v)).ToList();
            if(values.Count == 0) return null;
            switch(type) {
                case Aggregate.Max: return values.Max();
                case Aggregate.Min: return values.Min();
                case Aggregate.Avg: return values.Average();
                default: return values.Sum();
            }
        }
    }
    /// <summary>Reads the text form: Or, And, Not; = &lt;&gt; != &lt; &gt; &lt;= &gt;=; Is [Not] Null; In (...); Between(a, b); [Property], Prop[condition], ^.Prop; 'text', numbers, True, False, null, ?; Iif/IsNull/... and custom functions.</summary>
    sealed class CriteriaParser {
        readonly string text;
        readonly object[] parameters;
        int pos;
        int parameterIndex;
        public CriteriaParser(string text, object[] parameters) { this.text = text; this.parameters = parameters ?? new object[0]; }
        Exception Error(string message) { return new FormatException(string.Format("{0} at {1} in '{2}'.", message, pos, text)); }
        void SkipSpaces() { while(pos < text.Length && char.IsWhiteSpace(text[pos])) pos++; }
        bool AtEnd { get { SkipSpaces(); return pos >= text.Length; } }
        bool TryWord(string word) {
            SkipSpaces();
            if(string.Compare(text, pos, word, 0, word.Length, StringComparison.OrdinalIgnoreCase) != 0) return false;
            int end = pos + word.Length;
            if(char.IsLetter(word[word.Length - 1]) && end < text.Length && (char.IsLetterOrDigit(text[end]) || text[end] == '_')) return false;
            pos = end;
            return true;
        }
        void Expect(string word) { if(!TryWord(word)) throw Error("'" + word + "' expected"); }
        public CriteriaOperator ParseAll() {
            CriteriaOperator result = ParseOr();
            if(!AtEnd) throw Error("Unexpected text");
            return result;
        }
        CriteriaOperator ParseOr() {
            var operands = new List<CriteriaOperator> { ParseAnd() };
            while(TryWord("Or") || TryWord("||")) operands.Add(ParseAnd());
            return operands.Count == 1 ? operands[0] : new GroupOperator(GroupOperatorType.Or, operands);
        }
        CriteriaOperator ParseAnd() {
            var operands = new List<CriteriaOperator> { ParseNot() };
            while(TryWord("And") || TryWord("&&")) operands.Add(ParseNot());
            return operands.Count == 1 ? operands[0] : new GroupOperator(GroupOperatorType.And, operands);
        }
        CriteriaOperator ParseNot() {
            if(TryWord("Not") || TryWord("!")) return new NotOperator(ParseNot());
            return ParseComparison();
        }
        CriteriaOperator ParseComparison() {
            CriteriaOperator left = ParseUnary();
            if(TryWord("Is")) {
                bool not = TryWord("Not");
                Expect("Null");
                CriteriaOperator isNull = new NullOperator(left);
                return not ? new NotOperator(isNull) : isNull;
            }
            if(TryWord("In")) {
                Expect("(");
                var items = new List<CriteriaOperator>();
                if(!TryWord(")")) {
                    do { items.Add(ParseOr()); } while(TryWord(","));
                    Expect(")");
                }
                return new InOperator(left, items);
            }
            if(TryWord("Between")) {
                Expect("(");
                CriteriaOperator begin = ParseOr();
                Expect(",");
                CriteriaOperator end = ParseOr();
                Expect(")");
                return new BetweenOperator(left, begin, end);
            }
            // Only these comparisons and the unary - and ~ are read here; the data library's
            // language also has binary arithmetic such as [A] + [B] * 2 and Like, which in this
            // parser stop the expression early, so Parse fails with Unexpected text.
            string[] signs = { "<>", "!=", "<=", ">=", "==", "=", "<", ">" };
            BinaryOperatorType[] types = { BinaryOperatorType.NotEqual, BinaryOperatorType.NotEqual, BinaryOperatorType.LessOrEqual, BinaryOperatorType.GreaterOrEqual,
                BinaryOperatorType.Equal, BinaryOperatorType.Equal, BinaryOperatorType.Less, BinaryOperatorType.Greater };
            for(int i = 0; i < signs.Length; i++) {
                if(TryWord(signs[i])) return new BinaryOperator(left, ParseUnary(), types[i]);
            }
            return left;
        }
        CriteriaOperator ParseUnary() {
            if(TryWord("-")) return new UnaryOperator(UnaryOperatorType.Minus, ParseUnary());
            if(TryWord("~")) return new UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary());
            return ParsePrimary();
        }
        CriteriaOperator ParsePrimary() {
            SkipSpaces();
            if(pos >= text.Length) throw Error("An operand expected");
            char c = text[pos];
            if(c == '(') {
                pos++;
                CriteriaOperator inner = ParseOr();
                Expect(")");
                return inner;
            }
            if(c == '\'') return new OperandValue(ReadString());
            if(c == '?') {
                pos++;
                if(parameterIndex >= parameters.Length) throw Error("Too few parameters");
                return new OperandValue(parameters[parameterIndex++]);
            }
            if(c == '#') {
                int end = text.IndexOf('#', pos + 1);
                if(end < 0) throw Error("Unclosed date");
                string date = text.Substring(pos + 1, end - pos - 1);
                pos = end + 1;
                return new OperandValue(DateTime.Parse(date, CultureInfo.InvariantCulture));
            }
            if(c == '{') {
                int end = text.IndexOf('}', pos + 1);
                if(end < 0) throw Error("Unclosed value");
                string inner = text.Substring(pos + 1, end - pos - 1);
                pos = end + 1;
                int hash = inner.IndexOf('#');
                if(hash < 0) return new OperandValue(new Guid(inner));
                return new OperandValue(CriteriaOperator.ParseUserValue(inner.Substring(0, hash), inner.Substring(hash + 1)));
            }
            if(char.IsDigit(c)) return new OperandValue(ReadNumber());
            if(c == '[') {
                pos++;
                int end = text.IndexOf(']', pos);
                if(end < 0) throw Error("Unclosed property");
                string name = text.Substring(pos, end - pos);
                pos = end + 1;
                if(name.StartsWith("<") && name.EndsWith(">")) return ReadJoin(name.Substring(1, name.Length - 2));
                return ReadPropertyTail(name);
            }
            if(char.IsLetter(c) || c == '_' || c == '^') {
                int start = pos;
                while(pos < text.Length && (char.IsLetterOrDigit(text[pos]) || text[pos] == '_' || text[pos] == '.' || text[pos] == '^')) pos++;
                string word = text.Substring(start, pos - start);
                if(string.Equals(word, "True", StringComparison.OrdinalIgnoreCase)) return new OperandValue(true);
                if(string.Equals(word, "False", StringComparison.OrdinalIgnoreCase)) return new OperandValue(false);
                if(string.Equals(word, "null", StringComparison.OrdinalIgnoreCase)) return new OperandValue(null);
                SkipSpaces();
                if(pos < text.Length && text[pos] == '(') return ReadFunction(word);
                return ReadPropertyTail(word);
            }
            throw Error("Unexpected character '" + c + "'");
        }
        CriteriaOperator ReadPropertyTail(string name) {
            var property = new OperandProperty(name);
            SkipSpaces();
            if(pos < text.Length && text[pos] == '[') {
                pos++;
                CriteriaOperator condition = TryWord("]") ? null : ParseConditionThenClose();
                return new AggregateOperand(property, null, Aggregate.Exists, condition);
            }
            return property;
        }
        CriteriaOperator ParseConditionThenClose() {
            CriteriaOperator condition = ParseOr();
            Expect("]");
            return condition;
        }
        CriteriaOperator ReadJoin(string typeName) {
            Expect("[");
            CriteriaOperator condition = TryWord("]") ? null : ParseConditionThenClose();
            return new JoinOperand(typeName, condition, Aggregate.Exists, null);
        }
        CriteriaOperator ReadFunction(string name) {
            Expect("(");
            var args = new List<CriteriaOperator>();
            if(!TryWord(")")) {
                do { args.Add(ParseOr()); } while(TryWord(","));
                Expect(")");
            }
            FunctionOperatorType type;
            if(Enum.TryParse(name, true, out type) && type != FunctionOperatorType.None && type != FunctionOperatorType.Custom) return new FunctionOperator(type, args);
            args.Insert(0, new ConstantValue(name));
            return new FunctionOperator(FunctionOperatorType.Custom, args);
        }
        string ReadString() {
            var sb = new StringBuilder();
            pos++;
            while(true) {
                if(pos >= text.Length) throw Error("Unclosed text");
                if(text[pos] == '\'') {
                    if(pos + 1 < text.Length && text[pos + 1] == '\'') { sb.Append('\''); pos += 2; continue; }
                    pos++;
                    return sb.ToString();
                }
                sb.Append(text[pos++]);
            }
        }
        object ReadNumber() {
            int start = pos;
            while(pos < text.Length && (char.IsDigit(text[pos]) || text[pos] == '.')) pos++;
            string number = text.Substring(start, pos - start);
            // A number with a point is read as decimal here, so 1.5 gives 1.5m, while the data
            // library reads 1.5 as a double and needs an m suffix for decimal; suffixes such as m
            // or L are not read by this parser and make Parse fail with Unexpected text.
            if(number.Contains(".")) return decimal.Parse(number, CultureInfo.InvariantCulture);
            long value = long.Parse(number, CultureInfo.InvariantCulture);
            return value >= int.MinValue && value <= int.MaxValue ? (object)(int)value : value;
        }
    }
}

namespace DevExpress.Data.Filtering.Helpers {
    public static class EvaluatorProperty {
        public static bool GetIsThisProperty(string propertyName) {
            return string.IsNullOrEmpty(propertyName) || propertyName == "This" || propertyName == "this";
        }
    }
    /// <summary>Copies criteria, visiting each part; a part is remade only where one of its own parts changed. Derived visitors change what they need.</summary>
    public abstract class ClientCriteriaVisitorBase : IClientCriteriaVisitor<CriteriaOperator> {
        public CriteriaOperator Process(CriteriaOperator input) { return ReferenceEquals(input, null) ? null : input.Accept(this); }
        protected IList<CriteriaOperator> ProcessCollection(IList<CriteriaOperator> operands) { return operands.Select(Process).ToList(); }
        static bool Same(IList<CriteriaOperator> a, IList<CriteriaOperator> b) { return a.Count == b.Count && a.Zip(b, (x, y) => ReferenceEquals(x, y)).All(s => s); }
        protected virtual CriteriaOperator Visit(OperandProperty theOperand) { return theOperand; }
        protected virtual CriteriaOperator Visit(OperandValue theOperand) { return theOperand; }
        protected virtual CriteriaOperator Visit(AggregateOperand theOperand, bool processCollectionProperty) {
            OperandProperty collection = processCollectionProperty && !ReferenceEquals(theOperand.CollectionProperty, null) ? (OperandProperty)Process(theOperand.CollectionProperty) : theOperand.CollectionProperty;
            CriteriaOperator condition = Process(theOperand.Condition);
            CriteriaOperator aggregated = Process(theOperand.AggregatedExpression);
            if(ReferenceEquals(collection, theOperand.CollectionProperty) && ReferenceEquals(condition, theOperand.Condition) && ReferenceEquals(aggregated, theOperand.AggregatedExpression)) return theOperand;
            return new AggregateOperand(collection, aggregated, theOperand.AggregateType, condition);
        }
        protected virtual CriteriaOperator Visit(JoinOperand theOperand) {
            CriteriaOperator condition = Process(theOperand.Condition);
            CriteriaOperator aggregated = Process(theOperand.AggregatedExpression);
            if(ReferenceEquals(condition, theOperand.Condition) && ReferenceEquals(aggregated, theOperand.AggregatedExpression)) return theOperand;
            return new JoinOperand(theOperand.JoinTypeName, condition, theOperand.AggregateType, aggregated);
        }
        protected virtual CriteriaOperator Visit(FunctionOperator theOperator) {
            var operands = ProcessCollection(theOperator.Operands);
            return Same(operands, theOperator.Operands) ? theOperator : new FunctionOperator(theOperator.OperatorType, operands);
        }
        protected virtual CriteriaOperator Visit(BetweenOperator theOperator) {
            CriteriaOperator test = Process(theOperator.TestExpression), begin = Process(theOperator.BeginExpression), end = Process(theOperator.EndExpression);
            if(ReferenceEquals(test, theOperator.TestExpression) && ReferenceEquals(begin, theOperator.BeginExpression) && ReferenceEquals(end, theOperator.EndExpression)) return theOperator;
            return new BetweenOperator(test, begin, end);
        }
        protected virtual CriteriaOperator Visit(BinaryOperator theOperator) {
            CriteriaOperator left = Process(theOperator.LeftOperand), right = Process(theOperator.RightOperand);
            if(ReferenceEquals(left, theOperator.LeftOperand) && ReferenceEquals(right, theOperator.RightOperand)) return theOperator;
            return new BinaryOperator(left, right, theOperator.OperatorType);
        }
        protected virtual CriteriaOperator Visit(GroupOperator theOperator) {
            var operands = ProcessCollection(theOperator.Operands);
            return Same(operands, theOperator.Operands) ? theOperator : new GroupOperator(theOperator.OperatorType, operands);
        }
        protected virtual CriteriaOperator Visit(InOperator theOperator) {
            CriteriaOperator left = Process(theOperator.LeftOperand);
            var operands = ProcessCollection(theOperator.Operands);
            return ReferenceEquals(left, theOperator.LeftOperand) && Same(operands, theOperator.Operands) ? theOperator : new InOperator(left, operands);
        }
        protected virtual CriteriaOperator Visit(UnaryOperator theOperator) {
            CriteriaOperator operand = Process(theOperator.Operand);
            return ReferenceEquals(operand, theOperator.Operand) ? theOperator : new UnaryOperator(theOperator.OperatorType, operand);
        }
        CriteriaOperator IClientCriteriaVisitor<CriteriaOperator>.Visit(OperandProperty theOperand) { return Visit(theOperand); }
        CriteriaOperator IClientCriteriaVisitor<CriteriaOperator>.Visit(AggregateOperand theOperand) { return Visit(theOperand, true); }
        CriteriaOperator IClientCriteriaVisitor<CriteriaOperator>.Visit(JoinOperand theOperand) { return Visit(theOperand); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(BetweenOperator theOperator) { return Visit(theOperator); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(BinaryOperator theOperator) { return Visit(theOperator); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(UnaryOperator theOperator) { return Visit(theOperator); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(InOperator theOperator) { return Visit(theOperator); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(GroupOperator theOperator) { return Visit(theOperator); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(OperandValue theOperand) { return Visit(theOperand); }
        CriteriaOperator ICriteriaVisitor<CriteriaOperator>.Visit(FunctionOperator theOperator) { return Visit(theOperator); }
    }
    public static class ClientCriteriaLazyPatcherBase {
        /// <summary>A patcher whose Visit methods are public; NewIfDifferent remakes an operator only when a part changed.</summary>
        public abstract class AggregatesCommonProcessingBase : IClientCriteriaVisitor<CriteriaOperator> {
            public CriteriaOperator Process(CriteriaOperator input) { return ReferenceEquals(input, null) ? null : input.Accept(this); }
            static bool Same(IList<CriteriaOperator> a, IList<CriteriaOperator> b) { return a.Count == b.Count && a.Zip(b, (x, y) => ReferenceEquals(x, y)).All(s => s); }
            protected static CriteriaOperator NewIfDifferent(BinaryOperator source, CriteriaOperator left, CriteriaOperator right) {
                return ReferenceEquals(left, source.LeftOperand) && ReferenceEquals(right, source.RightOperand) ? source : new BinaryOperator(left, right, source.OperatorType);
            }
            protected static CriteriaOperator NewIfDifferent(UnaryOperator source, CriteriaOperator operand) {
                return ReferenceEquals(operand, source.Operand) ? source : new UnaryOperator(source.OperatorType, operand);
            }
            protected static CriteriaOperator NewIfDifferent(JoinOperand source, CriteriaOperator condition, CriteriaOperator aggregatedExpression) {
                return ReferenceEquals(condition, source.Condition) && ReferenceEquals(aggregatedExpression, source.AggregatedExpression) ? source
                    : new JoinOperand(source.JoinTypeName, condition, source.AggregateType, aggregatedExpression);
            }
            protected static CriteriaOperator NewIfDifferent(BetweenOperator source, CriteriaOperator test, CriteriaOperator begin, CriteriaOperator end) {
                return ReferenceEquals(test, source.TestExpression) && ReferenceEquals(begin, source.BeginExpression) && ReferenceEquals(end, source.EndExpression) ? source
                    : new BetweenOperator(test, begin, end);
            }
            protected static CriteriaOperator NewIfDifferent(FunctionOperator source, IList<CriteriaOperator> operands) {
                return Same(operands, source.Operands) ? source : new FunctionOperator(source.OperatorType, operands);
            }
            protected static CriteriaOperator NewIfDifferent(InOperator source, CriteriaOperator left, IList<CriteriaOperator> operands) {
                return ReferenceEquals(left, source.LeftOperand) && Same(operands, source.Operands) ? source : new InOperator(left, operands);
            }
            protected static CriteriaOperator NewIfDifferent(GroupOperator source, IList<CriteriaOperator> operands) {
                return Same(operands, source.Operands) ? source : GroupOperator.Combine(source.OperatorType, operands.ToArray());
            }
            protected static CriteriaOperator NewIfDifferent(AggregateOperand source, OperandProperty collectionProperty, CriteriaOperator aggregatedExpression, CriteriaOperator condition) {
                return ReferenceEquals(collectionProperty, source.CollectionProperty) && ReferenceEquals(aggregatedExpression, source.AggregatedExpression) && ReferenceEquals(condition, source.Condition) ? source
                    : new AggregateOperand(collectionProperty, aggregatedExpression, source.AggregateType, condition);
            }
            public virtual CriteriaOperator Visit(OperandProperty theOperand) { return theOperand; }
            public virtual CriteriaOperator Visit(OperandValue theOperand) { return theOperand; }
            public virtual CriteriaOperator Visit(AggregateOperand theOperand) { return NewIfDifferent(theOperand, theOperand.CollectionProperty, Process(theOperand.AggregatedExpression), Process(theOperand.Condition)); }
            public virtual CriteriaOperator Visit(JoinOperand theOperand) { return NewIfDifferent(theOperand, Process(theOperand.Condition), Process(theOperand.AggregatedExpression)); }
            public virtual CriteriaOperator Visit(FunctionOperator theOperator) { return NewIfDifferent(theOperator, theOperator.Operands.Select(Process).ToList()); }
            public virtual CriteriaOperator Visit(BetweenOperator theOperator) { return NewIfDifferent(theOperator, Process(theOperator.TestExpression), Process(theOperator.BeginExpression), Process(theOperator.EndExpression)); }
            public virtual CriteriaOperator Visit(BinaryOperator theOperator) { return NewIfDifferent(theOperator, Process(theOperator.LeftOperand), Process(theOperator.RightOperand)); }
            public virtual CriteriaOperator Visit(GroupOperator theOperator) { return NewIfDifferent(theOperator, theOperator.Operands.Select(Process).ToList()); }
            public virtual CriteriaOperator Visit(InOperator theOperator) { return NewIfDifferent(theOperator, Process(theOperator.LeftOperand), theOperator.Operands.Select(Process).ToList()); }
            public virtual CriteriaOperator Visit(UnaryOperator theOperator) { return NewIfDifferent(theOperator, Process(theOperator.Operand)); }
        }
    }
}
