/*
 * Renders the Bootstrap markup for a combo box by reusing the shared drop-down editor layout and
 * adjusting three things: the root's CSS class, the text input's attributes and the drop-down
 * window. The window is a list box built by the combo box itself. The combo box supplies the
 * caption, marks, buttons and CSS classes to the shared layout through property overrides.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapComboBoxControl : BootstrapDropDownEditControlBase {
        public BootstrapComboBoxControl(BootstrapComboBox comboBox) : base(comboBox) { }
        protected BootstrapComboBox ComboBox { get { return (BootstrapComboBox)DropDownEdit; } }

        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // The combo box class is appended after the base has applied the editor's attributes
            // and the shared drop-down edit class, so both classes end up on the root.
            RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetComboBoxCssClass());
        }

        protected override void PrepareInput() {
            base.PrepareInput();
            // In DropDownList style the value must come from the list.
            var isComboBoxStyle = (ComboBox.DropDownStyle == DropDownStyle.DropDownList);
            // The input is made read-only only when the style is DropDownList and incremental
            // filtering is off, because then typing has no effect. With filtering on, the user
            // must still be able to type a filter string.
            if((isComboBoxStyle && ComboBox.IncrementalFilteringMode == IncrementalFilteringMode.None))
                RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
            // Autocorrect is turned off only for Safari on mobile macOS.
            if(ASPxWebControlBase.Browser.IsSafari && ASPxWebControlBase.Browser.Platform.IsMacOSMobile)
                RenderUtils.SetStringAttribute(InputControl, "autocorrect", "off");
        }

        protected override string Caption { get { return ComboBox.GetActualCaption(); } }
        protected override BootstrapCaptionPosition CaptionPosition { get { return ComboBox.CaptionSettings.Position; } }
        protected override string RequiredMark { get { return ComboBox.GetRequiredMark(); } }
        protected override string OptionalMark { get { return ComboBox.GetOptionalMark(); } }
        protected override bool HiddenCaption { get { return ComboBox.CaptionSettings.Hidden; } }
        protected override BootstrapClearButton ClearButton { get { return ComboBox.Properties.ClearButton; } }
        protected override BootstrapDropDownButton DropDownButton { get { return ComboBox.Properties.DropDownButton; } }
        protected override BootstrapButtonEditCssClasses CssClasses { get { return ComboBox.CssClasses; } }

        protected override bool IsButtonEnabled(EditButton button) {
            return ComboBox.IsButtonEnabled(button);
        }
        protected override WebControl CreateDropDownWindowControl() {
            // The list box comes from the combo box and receives the control's CSS classes, so its
            // items are styled like the editor.
            var control = (BootstrapListBox)ComboBox.CreateListBox();
            control.CssClasses.Assign(CssClasses);
            return control;
        }

        /// <summary>
        /// This replaces the base preparation without calling it, so the list box is not given the
        /// generic drop-down menu marker. It is prepared by the combo box instead. A null window
        /// means no popup was requested.
        /// </summary>
        protected override void PrepareDropDownWindowControl() {
            if(DropDownWindowControl != null) {
                var bsListBox = (BootstrapListBox)DropDownWindowControl;
                ComboBox.PrepareListBox(bsListBox);
            }
        }
    }
}
