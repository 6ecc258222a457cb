/*
 * Renders a Bootstrap drop-down editor whose drop-down window is a plain div filled from a user
 * template. The shared base class builds the caption, input, buttons and feedback. This subclass
 * maps those inputs onto the editor's settings. It also forces the window to be rendered at the
 * root instead of inside the drop-down button. During preparation it adds a window-specific CSS
 * class on top of the base's drop-down menu marker.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDropDownEditControl : BootstrapDropDownEditControlBase {
        public BootstrapDropDownEditControl(BootstrapDropDownEdit dropDownEdit) : base(dropDownEdit) { }

        /// <summary>
        /// Hides the base property with the more specific editor type. The cast holds because the
        /// constructor only accepts a BootstrapDropDownEdit.
        /// </summary>
        protected BootstrapDropDownEdit DropDownEdit { get { return (BootstrapDropDownEdit)base.DropDownEdit; } }

        protected override string Caption { get { return DropDownEdit.GetActualCaption(); } }
        protected override BootstrapCaptionPosition CaptionPosition { get { return DropDownEdit.CaptionSettings.Position; } }
        protected override string RequiredMark { get { return DropDownEdit.GetRequiredMark(); } }
        protected override string OptionalMark { get { return DropDownEdit.GetOptionalMark(); } }
        protected override bool HiddenCaption { get { return DropDownEdit.CaptionSettings.Hidden; } }
        protected override BootstrapClearButton ClearButton { get { return DropDownEdit.Properties.ClearButton; } }
        protected override BootstrapDropDownButton DropDownButton { get { return DropDownEdit.Properties.DropDownButton; } }
        protected override BootstrapButtonEditCssClasses CssClasses { get { return DropDownEdit.CssClasses; } }

        /// <summary>
        /// The base decides the window's placement from the button's visibility and the Bootstrap
        /// version. Returning true here always places the div directly under the root.
        /// </summary>
        protected override bool NeedRenderDropDownWindowAtRoot { get { return true; } }

        protected override bool IsButtonEnabled(EditButton button) {
            return DropDownEdit.IsButtonEnabled(button);
        }
        protected override WebControl CreateDropDownWindowControl() {
            // The div is returned even when no template is set, so an empty window still exists
            // whenever a popup is needed.
            WebControl control = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
            if(DropDownEdit.DropDownWindowTemplate != null) {
                // The template is instantiated inside a container whose ID comes from the editor,
                // so controls inside the template are found under a predictable naming container.
                TemplateContainerBase container = new TemplateContainerBase(0, this);
                container.ID = DropDownEdit.GetDropDownWindowTemplateContainerID();
                control.Controls.Add(container);
                DropDownEdit.DropDownWindowTemplate.InstantiateIn(container);
            }
            return control;
        }

        protected override void PrepareDropDownWindowControl() {
            // The base call sets the drop-down menu marker first, and the window class is appended
            // after it.
            base.PrepareDropDownWindowControl();
            if(DropDownWindowControl != null) {
                RenderUtils.AppendDefaultDXClassName(DropDownWindowControl, CssClasses.GetDropDownWindowCssClass());
            }
        }
    }
}
