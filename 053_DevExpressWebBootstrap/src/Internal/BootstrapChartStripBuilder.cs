/*
 * Control builder for strip markup. Before the standard builder initialization runs, it renames
 * the StartValue and EndValue attributes to StartValueString and EndValueString, so the markup
 * text is assigned to those string properties.
 */
using System.Collections;
using System.Web.UI;
using System;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapChartStripBuilder : ControlBuilder {
		void InitializeProperties(Type type, IDictionary attribs) {
			object value = attribs["StartValue"];
			if(value != null) {
				attribs["StartValueString"] = value;
				attribs.Remove("StartValue");
			}

			// Each attribute is handled on its own, so markup that has only one of the two still
			// has that one renamed.
			value = attribs["EndValue"];
			if(value != null) {
				attribs["EndValueString"] = value;
				attribs.Remove("EndValue");
			}
		}
		public override void Init(TemplateParser parser, ControlBuilder parentBuilder, Type type, string tagName, string id, IDictionary attribs) {
			InitializeProperties(type, attribs);
			base.Init(parser, parentBuilder, type, tagName, id, attribs);
		}
	}
}
