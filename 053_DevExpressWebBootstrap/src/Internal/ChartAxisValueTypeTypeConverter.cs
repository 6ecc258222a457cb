/*
 * Restricts the types this converter offers to object, int, double, decimal, string and DateTime.
 */
using System;

using System.Web.UI;

namespace DevExpress.Web.Bootstrap.Internal {
	public class ChartAxisValueTypeTypeConverter: TypeTypeConverter {
		protected override Type[] GetSupportedTypes() {
			return new Type[] { 
				typeof(object),
				typeof(int),
				typeof(double),
				typeof(decimal),
				typeof(string),
				typeof(DateTime)
			};
		}
	}
}
