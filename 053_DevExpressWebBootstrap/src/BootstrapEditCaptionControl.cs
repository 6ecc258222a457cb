/*
 * Renders an editor caption as a label element. The constructor captures the label text, the input
 * id, a hidden flag and optional required and optional marks. CreateControlHierarchy builds empty
 * child controls, and PrepareControlHierarchy later fills in their text and attributes, so the
 * fields set in the first step are read in the second. A hidden caption gets no children and is
 * marked only as a hidden label.
 */
namespace DevExpress.Web.Bootstrap {
	using DevExpress.Web.Internal;
	using DevExpress.Web.Bootstrap.Internal;

	public class BootstrapEditCaptionControl : ASPxInternalWebControl {
		public BootstrapEditCaptionControl(string text, string inputID, bool isHidden,
			string requiredMark, string optionalMark) {
			Text = text;
			InputID = inputID;
			IsHidden = isHidden;
			RequiredMark = requiredMark;
			OptionalMark = optionalMark;
		}

		protected string InputID { get; private set; }
		protected string Text { get; private set; }
		protected string RequiredMark { get; private set; }
		protected string OptionalMark { get; private set; }
		protected bool IsHidden { get; private set; }
		protected System.Web.UI.LiteralControl TextControl { get; set; }
		protected System.Web.UI.WebControls.WebControl RequiredMarkControl { get; set; }
		protected System.Web.UI.LiteralControl RequiredMarkTextControl { get; set; }
		protected System.Web.UI.WebControls.WebControl OptionalMarkControl { get; set; }
		protected System.Web.UI.LiteralControl OptionalMarkTextControl { get; set; }

		protected override bool HasRootTag() {
			return true;
		}
		protected override System.Web.UI.HtmlTextWriterTag TagKey { get { return System.Web.UI.HtmlTextWriterTag.Label; } }

		/// <summary>
		/// Resetting the child references lets a rebuilt hierarchy start clean, so
		/// PrepareControlHierarchy's null checks see only controls from the current build.
		/// </summary>
		protected override void ClearControlFields() {
			TextControl = null;
			RequiredMarkControl = null;
			RequiredMarkTextControl = null;
			OptionalMarkControl = null;
			OptionalMarkTextControl = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// A hidden caption builds no children, so no text or marks are written into it.
			if (!IsHidden) {
				TextControl = new System.Web.UI.LiteralControl();
				Controls.Add(TextControl);
				// Each mark is wrapped in its own em element and appended after the text. Both
				// marks appear if both are non-empty. For example, text "Name" with a required
				// mark "*" yields the label text Name followed by an em containing "*".
				if (!string.IsNullOrEmpty(RequiredMark)) {
					RequiredMarkControl = RenderUtils.CreateWebControl(System.Web.UI.HtmlTextWriterTag.Em);
					RequiredMarkTextControl = new System.Web.UI.LiteralControl();
					RequiredMarkControl.Controls.Add(RequiredMarkTextControl);
					Controls.Add(RequiredMarkControl);
				}
				if (!string.IsNullOrEmpty(OptionalMark)) {
					OptionalMarkControl = RenderUtils.CreateWebControl(System.Web.UI.HtmlTextWriterTag.Em);
					OptionalMarkTextControl = new System.Web.UI.LiteralControl();
					OptionalMarkControl.Controls.Add(OptionalMarkTextControl);
					Controls.Add(OptionalMarkControl);
				}
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// The for attribute ties the label to the input. When the id is null or empty it is
			// left off, and the label is not linked to any input.
			if(!string.IsNullOrEmpty(InputID))
				RenderUtils.SetStringAttribute(this, "for", InputID);
			if(IsHidden) {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.HiddenLabel);
			} else {
				BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.FormControlLabel);
				// The null checks cover marks that were skipped because they were empty, and they
				// also cover a hidden caption, where no children exist.
				if(TextControl != null) TextControl.Text = Text;
				if (RequiredMarkTextControl != null) RequiredMarkTextControl.Text = RequiredMark;
				if (OptionalMarkTextControl != null) OptionalMarkTextControl.Text = OptionalMark;
			}
		}
	}
}
