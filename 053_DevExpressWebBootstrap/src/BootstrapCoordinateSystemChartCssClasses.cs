/*
 * Exposes thirty string properties that hold CSS class names for the axis-related elements of a
 * coordinate-system chart, and registers their keys with the base class. Each property is a thin
 * pass-through. Its getter and setter call the inherited GetCssClass and SetCssClass with a key
 * string equal to the property's own name, so no value is stored in a field here. The properties
 * fall into five groups of six: common axis, argument axis, value axis, constant lines and strips.
 * PopulateCssClassesList appends the same thirty keys, in the same order, after whatever the base
 * class adds.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Adds axis, constant-line and strip entries on top of BootstrapChartCssClassesBase. It
	/// declares no fields, so all state sits in the base and is reached through the key strings.
	/// </summary>
	public class BootstrapCoordinateSystemChartCssClasses : BootstrapChartCssClassesBase {
		/// <summary>
		/// Only passes the owning control to the base constructor. No key is set here, so each
		/// property returns whatever the base gives for a key that has never been set.
		/// </summary>
		public BootstrapCoordinateSystemChartCssClasses(ASPxWebControl control)
			: base(control) {
		}
		/// <summary>
		/// Every property carries the same attribute set. DefaultValue("") lets the designer treat
		/// an empty string as the default and skip serializing it. NotifyParentProperty(true) marks
		/// the parent property as changed when the value is edited in the designer.
		/// Localizable(false) keeps the value out of localization resources.
		/// </summary>
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis element.")]
		public string CommonAxis
		{
			// This key literal has to match the one in the setter and the one in
			// PopulateCssClassesList. If either accessor used a different spelling, it would read
			// and write a different entry.
			get { return GetCssClass("CommonAxis"); }
			set { SetCssClass("CommonAxis", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis grid element.")]
		public string CommonAxisGrid {
			get { return GetCssClass("CommonAxisGrid"); }
			set { SetCssClass("CommonAxisGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis minor grid element.")]
		public string CommonAxisMinorGrid {
			get { return GetCssClass("CommonAxisMinorGrid"); }
			set { SetCssClass("CommonAxisMinorGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis title element.")]
		public string CommonAxisTitle {
			get { return GetCssClass("CommonAxisTitle"); }
			set { SetCssClass("CommonAxisTitle", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis label element.")]
		public string CommonAxisLabel {
			get { return GetCssClass("CommonAxisLabel"); }
			set { SetCssClass("CommonAxisLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis minor label element.")]
		public string CommonAxisMinorLabel {
			get { return GetCssClass("CommonAxisMinorLabel"); }
			set { SetCssClass("CommonAxisMinorLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis element.")]
		public string ArgumentAxis {
			// The argument-axis group mirrors the common-axis group member for member, using keys
			// prefixed ArgumentAxis instead of CommonAxis.
			get { return GetCssClass("ArgumentAxis"); }
			set { SetCssClass("ArgumentAxis", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis grid element.")]
		public string ArgumentAxisGrid {
			get { return GetCssClass("ArgumentAxisGrid"); }
			set { SetCssClass("ArgumentAxisGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis minor grid element.")]
		public string ArgumentAxisMinorGrid {
			get { return GetCssClass("ArgumentAxisMinorGrid"); }
			set { SetCssClass("ArgumentAxisMinorGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis title element.")]
		public string ArgumentAxisTitle {
			get { return GetCssClass("ArgumentAxisTitle"); }
			set { SetCssClass("ArgumentAxisTitle", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis label element.")]
		public string ArgumentAxisLabel {
			get { return GetCssClass("ArgumentAxisLabel"); }
			set { SetCssClass("ArgumentAxisLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis minor label element.")]
		public string ArgumentAxisMinorLabel {
			get { return GetCssClass("ArgumentAxisMinorLabel"); }
			set { SetCssClass("ArgumentAxisMinorLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis element.")]
		public string ValueAxis {
			// The value-axis group again has six members, in the order axis, grid, minor grid,
			// title, label, minor label.
			get { return GetCssClass("ValueAxis"); }
			set { SetCssClass("ValueAxis", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis grid element.")]
		public string ValueAxisGrid {
			get { return GetCssClass("ValueAxisGrid"); }
			set { SetCssClass("ValueAxisGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis minor grid element.")]
		public string ValueAxisMinorGrid {
			get { return GetCssClass("ValueAxisMinorGrid"); }
			set { SetCssClass("ValueAxisMinorGrid", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to the value axis title element.")]
		public string ValueAxisTitle {
			get { return GetCssClass("ValueAxisTitle"); }
			set { SetCssClass("ValueAxisTitle", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis label element.")]
		public string ValueAxisLabel {
			get { return GetCssClass("ValueAxisLabel"); }
			set { SetCssClass("ValueAxisLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis minor label element.")]
		public string ValueAxisMinorLabel {
			get { return GetCssClass("ValueAxisMinorLabel"); }
			set { SetCssClass("ValueAxisMinorLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis constant line element.")]
		public string CommonAxisConstantLine {
			// The constant-line group has a line key and a label key for each of the common,
			// argument and value axes, paired in that order.
			get { return GetCssClass("CommonAxisConstantLine"); }
			set { SetCssClass("CommonAxisConstantLine", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis constant line label element.")]
		public string CommonAxisConstantLineLabel {
			get { return GetCssClass("CommonAxisConstantLineLabel"); }
			set { SetCssClass("CommonAxisConstantLineLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis constant line element.")]
		public string ArgumentAxisConstantLine {
			get { return GetCssClass("ArgumentAxisConstantLine"); }
			set { SetCssClass("ArgumentAxisConstantLine", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument constant line label element.")]
		public string ArgumentAxisConstantLineLabel {
			get { return GetCssClass("ArgumentAxisConstantLineLabel"); }
			set { SetCssClass("ArgumentAxisConstantLineLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis constant line element.")]
		public string ValueAxisConstantLine {
			get { return GetCssClass("ValueAxisConstantLine"); }
			set { SetCssClass("ValueAxisConstantLine", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis strip element.")]
		public string ValueAxisConstantLineLabel {
			// The key ValueAxisConstantLineLabel closes the constant-line group. It is the last
			// entry of the fourth row in PopulateCssClassesList.
			get { return GetCssClass("ValueAxisConstantLineLabel"); }
			set { SetCssClass("ValueAxisConstantLineLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to and axis strip element."),
		]
		public string CommonAxisStrip {
			// The strip group follows the same pairing as the constant lines: element, then label,
			// for the common, argument and value axes.
			get { return GetCssClass("CommonAxisStrip"); }
			set { SetCssClass("CommonAxisStrip", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an axis strip label element.")]
		public string CommonAxisStripLabel {
			get { return GetCssClass("CommonAxisStripLabel"); }
			set { SetCssClass("CommonAxisStripLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis strip element.")]
		public string ArgumentAxisStrip {
			get { return GetCssClass("ArgumentAxisStrip"); }
			set { SetCssClass("ArgumentAxisStrip", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to an argument axis strip label element.")]
		public string ArgumentAxisStripLabel {
			get { return GetCssClass("ArgumentAxisStripLabel"); }
			set { SetCssClass("ArgumentAxisStripLabel", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis strip element.")]
		public string ValueAxisStrip {
			get { return GetCssClass("ValueAxisStrip"); }
			set { SetCssClass("ValueAxisStrip", value); }
		}
		[
		NotifyParentProperty(true),
		DefaultValue(""),
		Localizable(false),
		AutoFormatEnable,
		Description("Gets or sets the name of a CSS class applied to a value axis strip label element.")]
		public string ValueAxisStripLabel {
			get { return GetCssClass("ValueAxisStripLabel"); }
			set { SetCssClass("ValueAxisStripLabel", value); }
		}
		/// <summary>
		/// Builds the full list of class keys this settings object supports. The caller supplies
		/// the list, and this override changes it in place rather than returning a new one.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			// The base entries go first, so the coordinate-system keys follow them. Without this
			// call, every key added by BootstrapChartCssClassesBase would be missing from the
			// list.
			base.PopulateCssClassesList(list);
			// Thirty literals in five rows of six, one per property above and in the same order.
			// AddRange does not check for duplicates, so a key the base already added would be
			// added again. A new property needs its key added here as well, so the list stays in
			// step with the accessors.
			list.AddRange(new List<string> {
				"CommonAxis","CommonAxisGrid", "CommonAxisMinorGrid", "CommonAxisTitle", "CommonAxisLabel", "CommonAxisMinorLabel",
				"ArgumentAxis","ArgumentAxisGrid", "ArgumentAxisMinorGrid", "ArgumentAxisTitle", "ArgumentAxisLabel", "ArgumentAxisMinorLabel",
				"ValueAxis", "ValueAxisGrid", "ValueAxisMinorGrid", "ValueAxisTitle", "ValueAxisLabel", "ValueAxisMinorLabel",
				"CommonAxisConstantLine", "CommonAxisConstantLineLabel", "ArgumentAxisConstantLine", "ArgumentAxisConstantLineLabel", "ValueAxisConstantLine", "ValueAxisConstantLineLabel",
				"CommonAxisStrip", "CommonAxisStripLabel", "ArgumentAxisStrip", "ArgumentAxisStripLabel", "ValueAxisStrip", "ValueAxisStripLabel"
			});
		}
	}
}
