// Stand-in for the outside data library's filter criteria: operators that test an object's property values.
using System;
using System.Reflection;

namespace DevExpress.Data.Helpers {
    /// <summary>Reads a dotted property path (e.g. Owner.Name) from an object.</summary>
    public static class PropertyPathReader {
        public static object GetValue(object obj, string path) {
            object current = obj;
            // Each dotted part is looked up as a public instance property, so a path such as This
            // or ^.Name throws InvalidPropertyPathException here, while the data library's
            // evaluator reads This as the object itself and ^ as the parent object; a null met
            // partway returns null.
            foreach(string part in path.Split('.')) {
                if(current == null) return null;
                PropertyInfo property = current.GetType().GetProperty(part, BindingFlags.Public | BindingFlags.Instance);
                if(property == null) throw new Filtering.Exceptions.InvalidPropertyPathException(
                    string.Format("The '{0}' type has no '{1}' property.", current.GetType().FullName, part));
                current = property.GetValue(current, null);
            }
            return current;
        }
    }
}

namespace DevExpress.Data.Filtering.Exceptions {
    public class InvalidPropertyPathException : Exception {
        public InvalidPropertyPathException(string message) : base(message) { }
    }
}

namespace DevExpress.Data.Filtering {
    public abstract partial class CriteriaOperator {
        /// <summary>The criteria's value for the object; a filter keeps the objects for which it is true.</summary>
        public abstract object Evaluate(object obj);
        public bool Fit(object obj) {
            object value = Evaluate(obj);
            return value is bool && (bool)value;
        }
        public static bool Equals(object left, object right) {
            return object.Equals(left, right);
        }
    }
    public partial class OperandProperty : CriteriaOperator {
        public OperandProperty(string propertyName) { PropertyName = propertyName; }
        public string PropertyName { get; set; }
        public override object Evaluate(object obj) { return DevExpress.Data.Helpers.PropertyPathReader.GetValue(obj, PropertyName); }
        public override string ToString() { return "[" + PropertyName + "]"; }
    }
    public partial class OperandValue : CriteriaOperator {
        public OperandValue(object value) { Value = value; }
        public object Value { get; set; }
        public override object Evaluate(object obj) { return Value; }
        public override string ToString() { return Value is string ? "'" + Value + "'" : Convert.ToString(Value); }
    }
    /// <summary>
    /// Only the six comparisons are here, unlike the data library's enum, which also has arithmetic
    /// and bitwise kinds such as Plus, Multiply and BitwiseAnd.
    /// </summary>
    public enum BinaryOperatorType { Equal, NotEqual, Greater, Less, LessOrEqual, GreaterOrEqual }
    public partial class BinaryOperator : CriteriaOperator {
        public BinaryOperator(CriteriaOperator leftOperand, CriteriaOperator rightOperand, BinaryOperatorType operatorType) {
            LeftOperand = leftOperand;
            RightOperand = rightOperand;
            OperatorType = operatorType;
        }
        public BinaryOperator(string propertyName, object value, BinaryOperatorType operatorType)
            : this(new OperandProperty(propertyName), new OperandValue(value), operatorType) { }
        public BinaryOperator(string propertyName, object value) : this(propertyName, value, BinaryOperatorType.Equal) { }
        public CriteriaOperator LeftOperand { get; private set; }
        public CriteriaOperator RightOperand { get; private set; }
        public BinaryOperatorType OperatorType { get; private set; }
        public override object Evaluate(object obj) {
            object left = LeftOperand.Evaluate(obj);
            object right = RightOperand.Evaluate(obj);
            switch(OperatorType) {
                case BinaryOperatorType.Equal: return object.Equals(left, right);
                case BinaryOperatorType.NotEqual: return !object.Equals(left, right);
            }
            if(left == null || right == null) return false;
            int comparison = ((IComparable)left).CompareTo(Convert.ChangeType(right, left.GetType()));
            switch(OperatorType) {
                case BinaryOperatorType.Greater: return comparison > 0;
                case BinaryOperatorType.Less: return comparison < 0;
                case BinaryOperatorType.LessOrEqual: return comparison <= 0;
                default: return comparison >= 0;
            }
        }
        public override string ToString() {
            string[] signs = { "=", "<>", ">", "<", "<=", ">=" };
            return LeftOperand + " " + signs[(int)OperatorType] + " " + RightOperand;
        }
    }
}
