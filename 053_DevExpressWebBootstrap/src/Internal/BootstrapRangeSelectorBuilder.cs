/*
 * Before the base ControlBuilder.Init sees them, renames the SelectionStart and SelectionEnd
 * markup attributes to SelectionStartString and SelectionEndString. Attributes that are absent or
 * null are left alone, and all others pass through unchanged.
 */
using System;
using System.Web.UI;
using System.Collections;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapRangeSelectorBuilder : ControlBuilder {
		void InitializeProperties(Type type, IDictionary attribs) {
			object val = attribs["SelectionStart"];
			if(val != null) {
				attribs["SelectionStartString"] = val;
				attribs.Remove("SelectionStart");
			}
			val = attribs["SelectionEnd"];
			if(val != null) {
				attribs["SelectionEndString"] = val;
				attribs.Remove("SelectionEnd");
			}
		}
		public override void Init(TemplateParser parser, ControlBuilder parentBuilder, Type type, string tagName, string id, IDictionary attribs) {
			InitializeProperties(type, attribs);
			base.Init(parser, parentBuilder, type, tagName, id, attribs);
		}
	}
}
