/*
 * A collection of chart axis breaks that reports BootstrapChartAxisBreak as its item type and
 * names a collection editor for design time.
 */
using System;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	[
	EditorAttribute("DevExpress.Web.Design.CollectionEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor))
	]
	public class BootstrapAxisBreaksCollection : Collection<BootstrapChartAxisBreak> {
		protected override Type GetKnownType() {
			return typeof(BootstrapChartAxisBreak);
		}
	}
}
