/*
 * Holds a chart's value axes and finds them by name with a linear scan that stops at the first
 * match.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.ComponentModel;
	using System.Drawing.ComponentModel;
	using System.Drawing.Design;
	using System.Web.UI;
	using DevExpress.Utils.Serializing;
	using DevExpress.Utils.Serializing.Helpers;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Design;
	using DevExpress.Web.Internal;

	[Editor("DevExpress.Web.Bootstrap.Design.BootstrapChartItemsCommonEditor, DevExpress.Web.Bootstrap" + AssemblyInfo.VSuffix + ".Design, Version=" + AssemblyInfo.Version + ", Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
	public class BootstrapChartValueAxisCollection : Collection<BootstrapChartValueAxis> {
		public BootstrapChartValueAxisCollection()
			: base() {
		}
		public BootstrapChartValueAxisCollection(IWebControlObject owner)
			: base(owner) {
		}
		/// <summary>
		/// Appends a new axis with default settings and returns it for further configuration.
		/// </summary>
		public BootstrapChartValueAxis Add() {
			BootstrapChartValueAxis axis = new BootstrapChartValueAxis();
			base.Add(axis);
			return axis;
		}
		/// <summary>
		/// Returns null when no axis has the name.
		/// </summary>
		public BootstrapChartValueAxis FindByName(string name) {
			int index = IndexOfName(name);
			return (index == -1) ? null : base[index];
		}
		/// <summary>
		/// Uses string equality, which is ordinal and case-sensitive, so the first axis whose Name
		/// matches exactly wins; -1 means none matched.
		/// </summary>
		public int IndexOfName(string name) {
			for(int i = 0; i < base.Count; i++) {
				if(base[i].Name == name) return i;
			}
			return -1;
		}
		protected override Type GetKnownType() {
			return typeof(BootstrapChartValueAxis);
		}
	}
}
