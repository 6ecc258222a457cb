// Stand-in for the outside persistence library's SQL statement model (the types a data server sends over the wire): statements, parameters, column operands and sub-queries.
using System;
using System.Collections.Generic;
using DevExpress.Data.Filtering;

namespace DevExpress.Xpo.DB {
    /// <summary>A value that a statement sends to the data store as a parameter.</summary>
    [Serializable]
    public class ParameterValue : OperandValue {
        public ParameterValue() : this(-1) { }
        public ParameterValue(int tag) : base(null) { Tag = tag; }
        public int Tag { get; set; }
    }
    /// <summary>A column of a table (or alias) of a statement.</summary>
    [Serializable]
    public class QueryOperand : CriteriaOperator {
        public QueryOperand() { }
        public QueryOperand(string columnName, string nodeAlias) { ColumnName = columnName; NodeAlias = nodeAlias; }
        public string ColumnName { get; set; }
        public string NodeAlias { get; set; }
        /// <summary>A row read as an object: the column is the property of that name.</summary>
        public override object Evaluate(object obj) { return DevExpress.Data.Helpers.PropertyPathReader.GetValue(obj, ColumnName); }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(new OperandValue(ToString())); }
        public override string ToString() { return string.IsNullOrEmpty(NodeAlias) ? ColumnName : NodeAlias + "." + ColumnName; }
    }
    /// <summary>An aggregate over the rows of a nested select.</summary>
    [Serializable]
    public class QuerySubQueryContainer : CriteriaOperator {
        public QuerySubQueryContainer() { }
        public QuerySubQueryContainer(BaseStatement node, CriteriaOperator aggregateProperty, Aggregate aggregateFunctionType) {
            Node = node; AggregateProperty = aggregateProperty; AggregateFunctionType = aggregateFunctionType;
        }
        public BaseStatement Node { get; set; }
        public CriteriaOperator AggregateProperty { get; set; }
        public Aggregate AggregateFunctionType { get; set; }
        public override object Evaluate(object obj) { throw new NotSupportedException("A sub-query is evaluated by the data store."); }
        public override T Accept<T>(ICriteriaVisitor<T> visitor) { return visitor.Visit(new OperandValue(ToString())); }
        public override string ToString() { return AggregateFunctionType + "(" + (Node == null ? "" : Node.TableName) + ")"; }
    }
    /// <summary>A table of a statement, with its alias and condition.</summary>
    [Serializable]
    public abstract class BaseStatement {
        protected BaseStatement() { Operands = new CriteriaOperatorCollection(); }
        protected BaseStatement(string tableName, string alias) : this() { TableName = tableName; Alias = alias; }
        public string TableName { get; set; }
        public string Alias { get; set; }
        public CriteriaOperator Condition { get; set; }
        public CriteriaOperatorCollection Operands { get; set; }
    }
    [Serializable]
    public abstract class ModificationStatement : BaseStatement {
        protected ModificationStatement() { Parameters = new List<OperandValue>(); }
        protected ModificationStatement(string tableName, string alias) : base(tableName, alias) { Parameters = new List<OperandValue>(); }
        public List<OperandValue> Parameters { get; set; }
        public int RecordsAffected { get; set; }
    }
    [Serializable]
    public class InsertStatement : ModificationStatement {
        public InsertStatement() { }
        public InsertStatement(string tableName, string alias) : base(tableName, alias) { }
        /// <summary>The key column whose value the data store makes, if any.</summary>
        public string IdentityColumn { get; set; }
        public override string ToString() { return "insert into " + TableName + " (" + string.Join(", ", Operands) + ")"; }
    }
    [Serializable]
    public class UpdateStatement : ModificationStatement {
        public UpdateStatement() { }
        public UpdateStatement(string tableName, string alias) : base(tableName, alias) { }
        public override string ToString() { return "update " + TableName + " set " + string.Join(", ", Operands) + (ReferenceEquals(Condition, null) ? "" : " where " + Condition); }
    }
    [Serializable]
    public class DeleteStatement : ModificationStatement {
        public DeleteStatement() { }
        public DeleteStatement(string tableName, string alias) : base(tableName, alias) { }
        public override string ToString() { return "delete from " + TableName + (ReferenceEquals(Condition, null) ? "" : " where " + Condition); }
    }
}
