/*
 * Renames a scale break tag's StartValue and EndValue attributes to StartValueString and
 * EndValueString before the standard builder runs, so markup such as StartValue="10" reaches the
 * string-typed setter. The renaming must come first because base.Init receives the same
 * dictionary.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartScaleBreakBuilder : ControlBuilder {
		private void InitializeProperties(Type type, IDictionary attribs) {
			object value;
			value = attribs["StartValue"];
			if (value != null) {
				attribs["StartValueString"] = value;
				attribs.Remove("StartValue");
			}
			value = attribs["EndValue"];
			if (value != null) {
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
