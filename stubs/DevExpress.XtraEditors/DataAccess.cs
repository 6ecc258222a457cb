// Stand-in for DevExpress.DataAccess.Sql: the description of a report's SQL data source (connection name, tables, columns).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DataAccess.Sql
{
    public partial class Table
    {
        public string Name { get; set; }
        public string Alias { get; set; }
    }

    public partial class ColumnExpression
    {
        public string ColumnName { get; set; }
        public Table Table { get; set; }
    }

    public partial class Column
    {
        public ColumnExpression Expression { get; set; }
        public string Alias { get; set; }
    }

    public abstract partial class SqlQuery
    {
        public string Name { get; set; }
    }

    public partial class SelectQuery : SqlQuery
    {
        public List<Column> Columns { get; } = new List<Column>();
        public List<Table> Tables { get; } = new List<Table>();
    }

    public partial class SqlQueryCollection : List<SqlQuery>
    {
        public SqlQuery this[string name] { get { foreach (var q in this) if (q.Name == name) return q; return null; } }
    }

    /// <summary>A named connection and the queries a report reads through it.</summary>
    public partial class SqlDataSource : Component
    {
        /// <summary>
        /// In this stub the data source only holds names and query descriptions and never connects
        /// or runs a query; DevExpress's SqlDataSource fetches its data through Fill().
        /// </summary>
        public SqlDataSource() { }
        public SqlDataSource(IContainer container) { container?.Add(this); }
        public SqlDataSource(string connectionName) { ConnectionName = connectionName; }
        public string Name { get; set; }
        public string ConnectionName { get; set; }
        public SqlQueryCollection Queries { get; } = new SqlQueryCollection();
        public string ResultSchemaSerializable { get; set; }
    }
}
