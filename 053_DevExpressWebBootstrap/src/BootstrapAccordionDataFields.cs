using System;
using System.Web;
using System.Web.UI;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Group data-field settings for BootstrapAccordion. These add a header icon CSS class field
	/// and hide the image URL field from designers and editors.
	/// </summary>
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class BootstrapAccordionGroupDataFields : NavBarGroupDataFields {
		/// <summary>
		/// Resolved by SpecifyDataFields, so it holds a usable field name only after that runs.
		/// </summary>
		protected internal string headerIconCssClassFieldName;
		public BootstrapAccordionGroupDataFields(BootstrapAccordion accordion)
			: base(accordion) {
		}
		/// <summary>
		/// <para>Gets or sets the name of a data field (or an xml element's attribute) providing names of CSS classes that define images displayed within group headers.
		/// </para>
		/// </summary>
		/// <value>String specifying the name of a data field that provides images CSS class names.</value>
		[
		DefaultValue(""),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordion1Field3"),
		Localizable(false), AutoFormatDisable, NotifyParentProperty(true), TypeConverter("DevExpress.Web.Design.DataSourceViewChildSchemaConverter, " + AssemblyInfo.SRAssemblyWebDesignFull)
		]
		public string HeaderIconCssClassField {
			get { return GetStringProperty("HeaderIconCssClassField", ""); }
			set {
				SetStringProperty("HeaderIconCssClassField", "", value);
				// Changed() notifies the owner, so data-bound groups can pick up the new field
				// name.
				Changed();
			}
		}

		///<exclude/>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new string HeaderImageUrlField
		{
			get { return base.HeaderImageUrlField; }
			set { base.HeaderImageUrlField = value; }
		}

		///<exclude/>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ASPxNavBar NavBar
		{
			get { return base.NavBar; }
		}

		///<exclude/>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new BootstrapAccordion Accordion
		{
			// This cast assumes the owner passed to the constructor is a BootstrapAccordion, which
			// the constructor's parameter type guarantees.
			get { return (BootstrapAccordion)NavBar; }
		}

		protected internal override void SpecifyDataFields() {
			base.SpecifyDataFields();
			// When HeaderIconCssClassField is null or empty, the group's header icon class is read
			// from a data field literally named "HeaderIconCssClass". The base call runs first so
			// its own field names are resolved before this one.
			headerIconCssClassFieldName = string.IsNullOrEmpty(HeaderIconCssClassField) ? "HeaderIconCssClass" : HeaderIconCssClassField;
		}
	}

	/// <summary>
	/// Item data-field settings for BootstrapAccordion. These add an icon CSS class field and hide
	/// the image URL field.
	/// </summary>
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class BootstrapAccordionItemDataFields : NavBarItemDataFields {
		/// <summary>
		/// Resolved by SpecifyDataFields, so it is set only after that runs.
		/// </summary>
		protected internal string iconCssClassFieldName;
		public BootstrapAccordionItemDataFields(BootstrapAccordion accordion)
			: base(accordion) {
		}
		/// <summary>
		/// <para>Gets or sets the name of a data field (or an xml element's attribute) which provides CSS class names for images displayed within items.
		/// </para>
		/// </summary>
		/// <value>String specifying the name of a data field that provides images CSS class names.</value>
		[
		DefaultValue(""), 
		Localizable(false), AutoFormatDisable, NotifyParentProperty(true), TypeConverter("DevExpress.Web.Design.DataSourceViewChildSchemaConverter, " + AssemblyInfo.SRAssemblyWebDesignFull),
		DevExpressWebBootstrapLocalizedDescription("BootstrapAccordion6Field3")
		]
		public string IconCssClassField {
			get { return GetStringProperty("IconCssClassField", ""); }
			set {
				SetStringProperty("IconCssClassField", "", value);
				Changed();
			}
		}

		///<exclude/>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new string ImageUrlField
		{
			get { return base.ImageUrlField; }
			set { base.ImageUrlField = value; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public new ASPxNavBar NavBar
		{
			get { return base.NavBar; }
		}

		///<exclude/>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new BootstrapAccordion Accordion
		{
			get { return (BootstrapAccordion)NavBar; }
		}

		protected internal override void SpecifyDataFields() {
			base.SpecifyDataFields();
			// When IconCssClassField is null or empty, the item's icon class is read from a data
			// field literally named "IconCssClass". The base field names are resolved first.
			iconCssClassFieldName = string.IsNullOrEmpty(IconCssClassField) ? "IconCssClass" : IconCssClassField;
		}
	}
}
