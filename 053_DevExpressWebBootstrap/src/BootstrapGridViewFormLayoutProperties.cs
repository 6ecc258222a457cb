/*
 * Configures the edit-form layout of a Bootstrap grid view by extending the standard grid form
 * layout settings with a Bootstrap layout type and defaults suited to a twelve-column grid.
 * Bootstrap-typed collections and settings objects are exposed by casting the objects the base
 * class holds. Inherited members that have no role here are hidden from the designer, the code
 * editor and serialization, while still passing through to the base. A custom root group is
 * created for the layout tree. Assign copies the base settings and then the layout type when the
 * source also exposes one.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Text.Internal;
using DevExpress.Data.Utils.ServerMode;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;
using DevExpress.Utils.Design;
using DevExpress.Web.Design;
using System.Drawing.Design;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Gives the grid edit form Bootstrap layout options through IBootstrapFormLayoutProperties, so
	/// Assign can copy them between any objects that implement it.
	/// </summary>
	public class BootstrapGridViewFormLayoutProperties : GridViewFormLayoutProperties, IBootstrapFormLayoutProperties {
		public BootstrapGridViewFormLayoutProperties()
			: this(null) {
		}
		/// <summary>
		/// Sets twelve columns by default, which matches the Bootstrap grid. The value goes through
		/// ColCount into base.ColumnCount, so a null owner from the parameterless constructor gets
		/// the same default.
		/// </summary>
		public BootstrapGridViewFormLayoutProperties(IPropertiesOwner owner)
			: base(owner) {
			ColCount = 12;
		}

		[
		DefaultValue(FormLayoutType.Horizontal), NotifyParentProperty(true), AutoFormatEnable,
		Description("Specifies the layout type for the Form Layout items."),
		Category("Layout")
		]
		public FormLayoutType LayoutType {
			// Kept in the property store under the "LayoutType" key. When nothing is set the
			// getter returns Horizontal, and setting Horizontal is passed to SetEnumProperty
			// together with that same default.
			get { return (FormLayoutType)GetEnumProperty("LayoutType", FormLayoutType.Horizontal); }
			set { SetEnumProperty("LayoutType", FormLayoutType.Horizontal, value); }
		}

		[
		Category("Behavior"), NotifyParentProperty(true), AutoFormatEnable,
		Description(""), DefaultValue(true)
		]
		public override bool AlignItemCaptionsInAllGroups { get { return base.AlignItemCaptionsInAllGroups; } set { base.AlignItemCaptionsInAllGroups = value; } }
		/// <summary>
		/// Makes the base treat true as the default for AlignItemCaptionsInAllGroups, so it agrees
		/// with the DefaultValue(true) attribute on the public property.
		/// </summary>
		protected override bool DefaultAlignItemCaptionsInAllGroups { get { return true; } }

		/// <summary>
		/// This getter and the three settings getters below cast objects the base class holds to
		/// Bootstrap types. Each cast throws InvalidCastException if the base holds an object of
		/// any other type.
		/// </summary>
		[
		Description("Provides access to the collection of items placed in the edit form layout."),
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false), AutoFormatEnable
		]
		public new BootstrapGridViewLayoutItemCollection Items { get { return (BootstrapGridViewLayoutItemCollection)base.Items; } }

		[
		Description("Provides access to the layout item caption settings within the form layout editor."),
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
		Category("Layout")
		]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions { get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; } }

		[
		Description("Provides access to the help text settings within the form layout editor."),
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
		Category("Layout")
		]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts { get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; } }

		[
		Description("Provides access to the layout item settings within the form layout editor."),
		NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), AutoFormatEnable,
		Category("Layout")
		]
		public new BootstrapLayoutGroupItemSettings SettingsItems { get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; } }

		/// <summary>
		/// The members from here down pass straight through to the base but are hidden from the
		/// property grid, IntelliSense and designer serialization. Several of them override or hide
		/// only the getter.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool AlignItemCaptions { get { return base.AlignItemCaptions; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override int LeftAndRightCaptionsWidth { get { return base.LeftAndRightCaptionsWidth; } }
		/// <summary>
		/// Another name for ColumnCount, used by the constructor. Reading or writing either one
		/// changes the same base value.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int ColCount { get { return ColumnCount; } set { ColumnCount = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int ColumnCount { get { return base.ColumnCount; } set { base.ColumnCount = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit NestedControlWidth { get { return base.NestedControlWidth; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool UseDefaultPaddings { get { return base.UseDefaultPaddings; } }

		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override FormLayoutAdaptivitySettings SettingsAdaptivity { get { return base.SettingsAdaptivity; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new FormLayoutStyles Styles { get { return base.Styles; } }

		/// <summary>
		/// Makes the top of the layout item tree a Bootstrap grid group that points back to these
		/// properties.
		/// </summary>
		protected override LayoutGroup CreateRootGroup() {
			return new BootstrapGridViewLayoutGroup(this);
		}
		/// <summary>
		/// The base settings are copied first. LayoutType is copied only when the source implements
		/// IBootstrapFormLayoutProperties; for a plain source it keeps its current value.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			IBootstrapFormLayoutProperties bsSource = source as IBootstrapFormLayoutProperties;
			if(bsSource != null) {
				LayoutType = bsSource.LayoutType;
			}
		}
	}
}
