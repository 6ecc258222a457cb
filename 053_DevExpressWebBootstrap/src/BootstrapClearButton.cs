/*
 * Narrows the editor's Clear button to what the Bootstrap variant exposes. Its image, image
 * position, button position, width and text are re-declared only to hide them from the property
 * grid, IntelliSense and markup serialization; each one still delegates to the base
 * implementation.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapClearButton : ClearButton {
		public BootstrapClearButton() { }
		/// <summary>
		/// BootstrapButtonEditProperties.CreateClearButton uses this overload and passes itself as
		/// the owning object.
		/// </summary>
		public BootstrapClearButton(IWebControlObject control) : base(control) { }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[PersistenceMode(PersistenceMode.Attribute), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override ButtonImageProperties Image {
			get {
				return base.Image;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override ImagePosition ImagePosition {
			get {
				return base.ImagePosition;
			}
			set {
				base.ImagePosition = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ButtonsPosition Position {
			get {
				return base.Position;
			}
			set {
				base.Position = value;
			}
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Width {
			get {
				return base.Width;
			}
			set {
				base.Width = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Text {
			get {
				return base.Text;
			}
			set {
				base.Text = value;
			}
		}
	}
}
