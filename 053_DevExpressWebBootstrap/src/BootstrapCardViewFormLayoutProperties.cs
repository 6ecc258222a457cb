/*
 * Adapts the card view's form-layout settings to a Bootstrap 12-column grid. The constructor sets
 * the column count to 12, and a horizontal layout type is added as a stored enum property. The
 * root group is created as a BootstrapCardViewLayoutGroup, and the item and settings getters hand
 * back the base objects cast to their Bootstrap types. Inherited sizing, padding, style and
 * adaptivity members are kept but hidden from the designer and from IntelliSense. Assign copies
 * the base settings first and then the layout type.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Web.UI.HtmlControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;

	public class BootstrapCardViewFormLayoutProperties : CardViewFormLayoutProperties, IBootstrapFormLayoutProperties {
		/// <summary>
		/// The parameterless form passes a null owner, so the column count of 12 is applied through
		/// the single constructor below.
		/// </summary>
		public BootstrapCardViewFormLayoutProperties() : this(null) { }
		public BootstrapCardViewFormLayoutProperties(IPropertiesOwner owner) : base(owner) {
			// ColCount forwards to ColumnCount and then to the base, so the grid starts at 12
			// columns whichever name is set later.
			ColCount = 12;
		}
		[
		DefaultValue(FormLayoutType.Horizontal), AutoFormatEnable,
		NotifyParentProperty(true), Category("Layout"),
		Description("Specifies the layout type for the Form Layout items.")
		]
		public FormLayoutType LayoutType {
			// Stored in the property bag under the key "LayoutType". When nothing has been set,
			// Horizontal is returned, and this matches the DefaultValue attribute so the designer
			// does not persist it.
			get { return (FormLayoutType)GetEnumProperty("LayoutType", FormLayoutType.Horizontal); }
			set { SetEnumProperty("LayoutType", FormLayoutType.Horizontal, value); }
		}
		[
		Description(""),
		NotifyParentProperty(true), AutoFormatEnable, Category("Behavior"), DefaultValue(true)
		]
		public override bool AlignItemCaptionsInAllGroups {
			get { return base.AlignItemCaptionsInAllGroups; }
			set { base.AlignItemCaptionsInAllGroups = value; }
		}
		protected override bool DefaultAlignItemCaptionsInAllGroups {
			// Captions are aligned across all groups unless turned off. The base reads this when
			// no value has been set.
			get { return true; }
		}
		[
		AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false),
		Description("Provides access to the collection of items placed in the edit form layout."), NotifyParentProperty(true)
		]
		public new BootstrapCardViewLayoutItemCollection Items {
			// The cast expects base.Items to be a BootstrapCardViewLayoutItemCollection. The
			// groups shown create that collection type.
			get { return (BootstrapCardViewLayoutItemCollection)base.Items; }
		}
		[
		Description("Provides access to the layout item caption settings within the form layout editor."), NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Layout"),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
		]
		public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions {
			get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to the help text settings within the form layout editor."),
		NotifyParentProperty(true), Category("Layout"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable
		]
		public new BootstrapLayoutItemHelpTextSettings SettingsItemHelpTexts {
			get { return (BootstrapLayoutItemHelpTextSettings)base.SettingsItemHelpTexts; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), Description("Provides access to the layout item settings within the form layout editor."),
		Category("Layout"), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable
		]
		public new BootstrapLayoutGroupItemSettings SettingsItems {
			get { return (BootstrapLayoutGroupItemSettings)base.SettingsItems; }
		}
		/// <summary>
		/// These members stay readable for the base code but are hidden from the designer and from
		/// IntelliSense. They have no setters here, so the Bootstrap grid settings take their
		/// place.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override bool AlignItemCaptions {
			get { return base.AlignItemCaptions; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int LeftAndRightCaptionsWidth {
			get { return base.LeftAndRightCaptionsWidth; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new int ColCount {
			// The column count is one stored value reached by either name. Both names redeclare it
			// with new, so code that holds the base type still reaches the base members directly.
			get { return ColumnCount; }
			set { ColumnCount = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new int ColumnCount {
			get { return base.ColumnCount; }
			set { base.ColumnCount = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Unit NestedControlWidth {
			get { return base.NestedControlWidth; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool UseDefaultPaddings {
			get { return base.UseDefaultPaddings; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override FormLayoutAdaptivitySettings SettingsAdaptivity {
			get { return base.SettingsAdaptivity; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Paddings Paddings {
			get { return base.Paddings; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new FormLayoutStyles Styles {
			get { return base.Styles; }
		}
		protected override LayoutGroup CreateRootGroup() {
			// Every tree starts from a Bootstrap group, so the root gets the ColSpan, BeginRow and
			// Decoration settings and an inner column count of 12.
			return new BootstrapCardViewLayoutGroup(this);
		}
		public override void Assign(PropertiesBase source) {
			// Base values are copied first. The Bootstrap-only layout type is added afterwards,
			// and only when the source implements IBootstrapFormLayoutProperties; any other source
			// leaves the current LayoutType as it is.
			base.Assign(source);
			var bfp = source as IBootstrapFormLayoutProperties;
			if(bfp != null)
				this.LayoutType = bfp.LayoutType;
		}
	}
}
