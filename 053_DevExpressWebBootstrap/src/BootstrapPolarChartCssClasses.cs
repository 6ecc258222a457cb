/*
 * Holds the CSS class names a polar chart applies to its axis parts: axis elements, grids, minor
 * grids, labels and minor labels, constant lines and their labels, and strips and their labels.
 * Every property stores and reads its class name through GetCssClass and SetCssClass, keyed by a
 * string equal to the property's own name, so the class keeps no fields of its own. The names fall
 * into Common, Argument and Value groups that share the same suffixes. PopulateCssClassesList
 * appends the same keys, in declaration order, after whatever the base class adds, so the literal
 * strings in the properties and in the list have to stay in step.
 */
using System.Collections.Generic;
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartCssClasses : BootstrapChartCssClassesBase {
		 /// <summary>
		 /// Passes the owning control to the base class; no other setup is done here, and every
		 /// value lives behind GetCssClass and SetCssClass.
		 /// </summary>
		 public BootstrapPolarChartCssClasses(ASPxWebControl control) : base(control) { }
		/// <summary>
		/// First of five Common keys with the suffixes element, Grid, MinorGrid, Label and
		/// MinorLabel; the Argument and Value groups below repeat the same five suffixes in the
		/// same order.
		/// </summary>
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis element."), NotifyParentProperty(true)]
		public string CommonAxis {
			// The getter holds no cached copy, so each read goes back to GetCssClass with the key,
			// and a value set through SetCssClass is seen on the next read.
			get { return GetCssClass("CommonAxis"); }
			// The key literal here must be the same as the one in the getter and in
			// PopulateCssClassesList; a mismatch in any one of the three places makes that spot
			// use a different key from the others.
			set { SetCssClass("CommonAxis", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis grid element."), NotifyParentProperty(true)]
		public string CommonAxisGrid {
			get { return GetCssClass("CommonAxisGrid"); }
			set { SetCssClass("CommonAxisGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis minor grid element."), NotifyParentProperty(true)]
		public string CommonAxisMinorGrid {
			get { return GetCssClass("CommonAxisMinorGrid"); }
			set { SetCssClass("CommonAxisMinorGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis label element."), NotifyParentProperty(true)]
		public string CommonAxisLabel {
			get { return GetCssClass("CommonAxisLabel"); }
			set { SetCssClass("CommonAxisLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis minor label element."), NotifyParentProperty(true)]
		public string CommonAxisMinorLabel {
			get { return GetCssClass("CommonAxisMinorLabel"); }
			set { SetCssClass("CommonAxisMinorLabel", value); }
		}
		/// <summary>
		/// Argument group: the same five suffixes as the Common group with the ArgumentAxis prefix,
		/// making up the second row of keys in PopulateCssClassesList.
		/// </summary>
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis element."), NotifyParentProperty(true)]
		public string ArgumentAxis {
			get { return GetCssClass("ArgumentAxis"); }
			set { SetCssClass("ArgumentAxis", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis grid element."), NotifyParentProperty(true)]
		public string ArgumentAxisGrid {
			get { return GetCssClass("ArgumentAxisGrid"); }
			set { SetCssClass("ArgumentAxisGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis minor grid element."), NotifyParentProperty(true)]
		public string ArgumentAxisMinorGrid {
			get { return GetCssClass("ArgumentAxisMinorGrid"); }
			set { SetCssClass("ArgumentAxisMinorGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis label element."), NotifyParentProperty(true)]
		public string ArgumentAxisLabel {
			get { return GetCssClass("ArgumentAxisLabel"); }
			set { SetCssClass("ArgumentAxisLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis minor label element."), NotifyParentProperty(true)]
		public string ArgumentAxisMinorLabel {
			get { return GetCssClass("ArgumentAxisMinorLabel"); }
			set { SetCssClass("ArgumentAxisMinorLabel", value); }
		}
		/// <summary>
		/// Value group: the five suffixes again with the ValueAxis prefix, making up the third row
		/// of keys in PopulateCssClassesList.
		/// </summary>
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis element."), NotifyParentProperty(true)]
		public string ValueAxis {
			get { return GetCssClass("ValueAxis"); }
			set { SetCssClass("ValueAxis", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis grid element."), NotifyParentProperty(true)]
		public string ValueAxisGrid {
			get { return GetCssClass("ValueAxisGrid"); }
			set { SetCssClass("ValueAxisGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis minor grid element."), NotifyParentProperty(true)]
		public string ValueAxisMinorGrid {
			get { return GetCssClass("ValueAxisMinorGrid"); }
			set { SetCssClass("ValueAxisMinorGrid", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis label element."), NotifyParentProperty(true)]
		public string ValueAxisLabel {
			get { return GetCssClass("ValueAxisLabel"); }
			set { SetCssClass("ValueAxisLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis minor label element."), NotifyParentProperty(true)]
		public string ValueAxisMinorLabel {
			get { return GetCssClass("ValueAxisMinorLabel"); }
			set { SetCssClass("ValueAxisMinorLabel", value); }
		}
		/// <summary>
		/// From here on the properties come in pairs, an element key followed by its Label key, for
		/// Common, Argument and Value in that order; this first set of six covers constant lines
		/// and matches the fourth row of the list.
		/// </summary>
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis constant line element."), NotifyParentProperty(true)]
		public string CommonAxisConstantLine {
			get { return GetCssClass("CommonAxisConstantLine"); }
			set { SetCssClass("CommonAxisConstantLine", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis constant line label element."), NotifyParentProperty(true)]
		public string CommonAxisConstantLineLabel {
			get { return GetCssClass("CommonAxisConstantLineLabel"); }
			set { SetCssClass("CommonAxisConstantLineLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis constant line element."), NotifyParentProperty(true)]
		public string ArgumentAxisConstantLine {
			get { return GetCssClass("ArgumentAxisConstantLine"); }
			set { SetCssClass("ArgumentAxisConstantLine", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument constant line label element."), NotifyParentProperty(true)]
		public string ArgumentAxisConstantLineLabel {
			get { return GetCssClass("ArgumentAxisConstantLineLabel"); }
			set { SetCssClass("ArgumentAxisConstantLineLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis constant line element."), NotifyParentProperty(true)]
		public string ValueAxisConstantLine {
			get { return GetCssClass("ValueAxisConstantLine"); }
			set { SetCssClass("ValueAxisConstantLine", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis strip element."), NotifyParentProperty(true)]
		public string ValueAxisConstantLineLabel {
			get { return GetCssClass("ValueAxisConstantLineLabel"); }
			set { SetCssClass("ValueAxisConstantLineLabel", value); }
		}
		/// <summary>
		/// Second set of six paired keys, for strips, again Common, Argument and Value, each
		/// element key followed by its Label key; they match the fifth row of the list.
		/// </summary>
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis strip element."), NotifyParentProperty(true)]
		public string CommonAxisStrip {
			get { return GetCssClass("CommonAxisStrip"); }
			set { SetCssClass("CommonAxisStrip", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an axis strip label element."), NotifyParentProperty(true)]
		public string CommonAxisStripLabel {
			get { return GetCssClass("CommonAxisStripLabel"); }
			set { SetCssClass("CommonAxisStripLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis strip element."), NotifyParentProperty(true)]
		public string ArgumentAxisStrip {
			get { return GetCssClass("ArgumentAxisStrip"); }
			set { SetCssClass("ArgumentAxisStrip", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to an argument axis strip label element."), NotifyParentProperty(true)]
		public string ArgumentAxisStripLabel {
			get { return GetCssClass("ArgumentAxisStripLabel"); }
			set { SetCssClass("ArgumentAxisStripLabel", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis strip element."), NotifyParentProperty(true)]
		public string ValueAxisStrip {
			get { return GetCssClass("ValueAxisStrip"); }
			set { SetCssClass("ValueAxisStrip", value); }
		}
		[AutoFormatEnable, DefaultValue(""), Localizable(false), DescriptionAttribute("Gets or sets the name of a CSS class applied to a value axis strip label element."), NotifyParentProperty(true)]
		public string ValueAxisStripLabel {
			get { return GetCssClass("ValueAxisStripLabel"); }
			set { SetCssClass("ValueAxisStripLabel", value); }
		}
		/// <summary>
		/// Calls the base version first so its keys keep their place, then appends the keys
		/// declared in this class; a new CSS class property needs its key added here as well.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// Fifteen axis keys, six constant line keys and six strip keys, 27 in all, one for
			// each property above and in the order they are declared.
			list.AddRange(new List<string>() { "CommonAxis", "CommonAxisGrid", "CommonAxisMinorGrid", "CommonAxisLabel", "CommonAxisMinorLabel", 
						  "ArgumentAxis", "ArgumentAxisGrid", "ArgumentAxisMinorGrid", "ArgumentAxisLabel", "ArgumentAxisMinorLabel", 
						  "ValueAxis", "ValueAxisGrid", "ValueAxisMinorGrid", "ValueAxisLabel", "ValueAxisMinorLabel", 
						  "CommonAxisConstantLine", "CommonAxisConstantLineLabel", "ArgumentAxisConstantLine", "ArgumentAxisConstantLineLabel", "ValueAxisConstantLine", "ValueAxisConstantLineLabel", 
						  "CommonAxisStrip", "CommonAxisStripLabel", "ArgumentAxisStrip", "ArgumentAxisStripLabel", "ValueAxisStrip", "ValueAxisStripLabel"});
		}
   }
}
