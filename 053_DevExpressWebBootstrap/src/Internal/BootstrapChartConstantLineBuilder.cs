/*
 * Control builder for constant-line markup. Before the standard builder initialization runs, it
 * moves any Value attribute to ValueString, so the markup text is assigned to that string property
 * instead of to Value.
 */
using System.Collections;
using System.Web.UI;
using System;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapChartConstantLineBuilder : ControlBuilder {
		void InitializeProperties(Type type, IDictionary attribs) {
			object value = attribs["Value"];
			if(value != null) {
				attribs["ValueString"] = value;
				attribs.Remove("Value");
			}
		}
		public override void Init(TemplateParser parser, ControlBuilder parentBuilder, Type type, string tagName, string id, IDictionary attribs) {
			InitializeProperties(type, attribs);
			base.Init(parser, parentBuilder, type, tagName, id, attribs);
		}
	}
}
