/*
 * Defines an editor button for Bootstrap rendering that exposes an icon CSS class and hides the
 * image settings from the designer. It carries a RenderOption that Assign copies between buttons.
 * BootstrapEditButtonCollection creates and returns these buttons.
 */
using System.ComponentModel;
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapEditButton : EditButton {
		public BootstrapEditButton() {
			// Only this constructor sets RenderOption; the text overload leaves it at the enum
			// type's default value.
			RenderOption = BootstrapRenderOption.Default;
		}

		public BootstrapEditButton(string text) : base(text) { }

		[DescriptionAttribute("Gets or sets the CSS class of the icon displayed within the button.")]
		[LocalizableAttribute(false), AutoFormatEnableAttribute]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[DefaultValue("")]
		public virtual string IconCssClass {
			get {
				// IconCssClass has no field of its own. It reads and writes the CssClass of the
				// hidden Image's sprite properties, so the two share one value, and the cast
				// throws if SpriteProperties is not an ImageSpriteProperties.
				return ((ImageSpriteProperties)Image.SpriteProperties).CssClass;
			}
			set {
				((ImageSpriteProperties)Image.SpriteProperties).CssClass = value;
			}
		}

		protected internal BootstrapRenderOption RenderOption { get; set; }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[PersistenceMode(PersistenceMode.Attribute)]
		public override ButtonImageProperties Image {
			get { return base.Image; }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ImagePosition ImagePosition {
			get { return base.ImagePosition; }
			set { base.ImagePosition = value; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// A source that is not a BootstrapEditButton still has its base state copied, but
			// RenderOption keeps this button's current value.
			var editButton = source as BootstrapEditButton;
			if(editButton != null) {
				RenderOption = editButton.RenderOption;
			}
		}
	}
}
