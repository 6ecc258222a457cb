/*
 * Holds double values. IsNullOrEmpty returns false for every value, including 0 and NaN, and the
 * Changed override does nothing when the collection changes.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Web;

// ReSharper disable once CheckNamespace
namespace DevExpress.Web.Bootstrap {
	public class NumericCollection: CustomCollection<double> {
		public NumericCollection() { }
		protected override bool IsNullOrEmpty(double value) {
			return false;
		}
		protected override void Changed() { }
	}
}
