/*
 * Renders a Bootstrap tag box as a drop-down editor with no input group, no drop-down button, no
 * clear button and no custom buttons. Because no input group is ever created, the input is always
 * wrapped in a container div. The tag elements are inserted into that container ahead of the
 * input. The container, not the input, carries the form-control styling. The drop-down window is a
 * list box built by the tag box, and with no visible drop-down button the base always renders it
 * at the root.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapTagBoxControl : BootstrapDropDownEditControlBase {
        /// <summary>
        /// Prefix for tag element IDs. The tag's index is appended, as in Token0, Token1 and so on.
        /// </summary>
        protected const string TagSuffix = "Token";

        public BootstrapTagBoxControl(BootstrapTagBox tagBox) : base(tagBox) { }
        protected BootstrapTagBox TagBox { get { return (BootstrapTagBox)DropDownEdit; } }

        protected override string Caption { get { return TagBox.GetActualCaption(); } }
        protected override BootstrapCaptionPosition CaptionPosition { get { return TagBox.CaptionSettings.Position; } }
        protected override string RequiredMark { get { return TagBox.GetRequiredMark(); } }
        protected override string OptionalMark { get { return TagBox.GetOptionalMark(); } }
        protected override bool HiddenCaption { get { return TagBox.CaptionSettings.Hidden; } }
        protected override BootstrapClearButton ClearButton { get { return TagBox.Properties.ClearButton; } }
        protected override BootstrapDropDownButton DropDownButton { get { return TagBox.Properties.DropDownButton; } }
        protected override BootstrapButtonEditCssClasses CssClasses { get { return TagBox.CssClasses; } }
        /// <summary>
        /// These three overrides turn off the drop-down button, the clear button and the input
        /// group. As a result, useInputContainer is always true and CreateEditControl always runs.
        /// </summary>
        protected override bool IsDropDownButtonVisible { get { return false; } }
        protected override bool NeedClearButton { get { return false; } }
        protected override bool NeedInputGroupControl { get { return false; } }
        protected override bool IsButtonEnabled(EditButton button) {
            return TagBox.IsButtonEnabled(button);
        }

        protected void CreateTags() {
            // The loop runs backwards and inserts each tag at index 0, so the tags end up in Tags
            // order. Example: for Tags a, b, c the container holds c, then b c, then a b c. The
            // input is added after the tags by the base.
            for(int i = TagBox.Tags.Count - 1; i >= 0; i--) {
                // Each tag's text is HTML-encoded before it is rendered.
                string tagText = TagBox.HtmlEncode(TagBox.Tags[i]);
                var tagControl = new BootstrapTagControl(tagText, TagBox.CssClasses, TagBox.SettingsBootstrap.TagRenderOption);
                tagControl.ID = TagSuffix + i;
                // A tag is disabled when the tag box is disabled either on the client or on the
                // server.
                tagControl.IsDisabled = !TagBox.ClientEnabled || !TagBox.Enabled;
                InputContainerControl.Controls.AddAt(0, tagControl);
            }
        }
        protected override WebControl CreateDropDownWindowControl() {
            var control = (BootstrapListBox)TagBox.CreateListBox();
            control.CssClasses.Assign(CssClasses);
            return control;
        }
        protected override void CreateEditControl() {
            // No tags are rendered in design mode, only the input.
            if(!DesignMode)
                CreateTags();
            base.CreateEditControl();
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetTagBoxCssClass());
        }
        protected override void PrepareInput() {
            // The tag-box input class is appended before the base sets the input's ID and
            // attributes.
            RenderUtils.AppendDefaultDXClassName(InputControl, CssClasses.GetCssClassForRender("TagBoxInput"));
            base.PrepareInput();
            // The input is made read-only when strict data security is combined with incremental
            // filtering turned off.
            if(TagBox.DataSecurityMode == DataSecurityMode.Strict && TagBox.IncrementalFilteringMode == IncrementalFilteringMode.None)
                RenderUtils.SetStringAttribute(InputControl, "readonly", "readonly");
            if(ASPxWebControlBase.Browser.IsSafari && ASPxWebControlBase.Browser.Platform.IsMacOSMobile)
                RenderUtils.SetStringAttribute(InputControl, "autocorrect", "off");
        }
        /// <summary>
        /// The base is not called, so the list box gets no generic drop-down menu marker. It is
        /// prepared by the tag box instead.
        /// </summary>
        protected override void PrepareDropDownWindowControl() {
            if(DropDownWindowControl != null) {
                var bsListBox = (BootstrapListBox)DropDownWindowControl;
                TagBox.PrepareListBox(bsListBox);
            }
        }
        /// <summary>
        /// Left empty, so no custom buttons are collected for the tag box.
        /// </summary>
        protected override void InitializeCustomButtons() {
        }
        protected override WebControl GetFormControl() {
            // Form-control styling goes on the container, so the tags and the input render inside
            // a single form-control box.
            return InputContainerControl;
        }
    }
}
