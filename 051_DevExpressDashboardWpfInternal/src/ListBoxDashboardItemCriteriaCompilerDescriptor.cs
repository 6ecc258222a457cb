/*
 * Lets the criteria compiler build predicates over FilterElementData. Each property path is
 * resolved as a single property of that name on the element.
 */
using System;
using DevExpress.Data.Filtering;
using System.Linq.Expressions;
namespace DevExpress.DashboardWpf.Internal {
	public class ListBoxDashboardItemCriteriaCompilerDescriptor : CriteriaCompilerDescriptor {
		public override Type ObjectType {
			get {
				return typeof(FilterElementData);
			}
		}
		public override Expression MakePropertyAccess(Expression baseExpression, string propertyPath) {
			return Expression.Property(baseExpression, propertyPath);
		}
	}
}
