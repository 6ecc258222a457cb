/*
 * Limits the value types a range selector scale may pick to a fixed set. A control builder renames
 * the scale's `StartValue` and `EndValue` markup attributes to their `...String` counterparts
 * before normal initialization, so they are parsed as text.
 */
using System;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap.Internal {
	public class RangeSelectorScaleValueTypeTypeConverter : TypeTypeConverter {
		protected override Type[] GetSupportedTypes() {
			return new Type[] { typeof(object), typeof(double), typeof(decimal), typeof(string), typeof(DateTime) };
		}
	}
	public class BootstrapRangeSelectorScaleBuilder : ControlBuilder {
		/// <summary>
		/// Only attributes that are present get moved; the `type` argument is not used.
		/// </summary>
		void InitializeProperties(Type type, System.Collections.IDictionary attribs) {
			object startValue = attribs["StartValue"];
			if (startValue != null) {
				attribs["StartValueString"] = startValue;
				attribs.Remove("StartValue");
			}
			object endValue = attribs["EndValue"];
			if (endValue != null) {
				attribs["EndValueString"] = endValue;
				attribs.Remove("EndValue");
			}
		}
		public override void Init(System.Web.UI.TemplateParser parser, System.Web.UI.ControlBuilder parentBuilder, Type type, string tagName, string id, System.Collections.IDictionary attribs) {
			// The renaming has to happen before `base.Init` consumes `attribs`.
			InitializeProperties(type, attribs);
			base.Init(parser, parentBuilder, type, tagName, id, attribs);
		}
	}
}
