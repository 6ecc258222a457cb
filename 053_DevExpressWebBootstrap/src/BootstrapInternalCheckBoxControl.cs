/*
 * Builds the server-side control tree for a Bootstrap check box or radio button, then decorates it
 * with Bootstrap classes, attributes and validation markup. CreateControlHierarchy picks how the
 * root, label, input, icon and text nest, based on the Bootstrap mode and the owner's inline flag,
 * and stores the created parts in properties. PrepareControlHierarchy runs afterwards and reads
 * those properties to set render elements, the label text, the icon, and the input's id, type,
 * checked and disabled state. All content and state come from the IBSInternalCheckBoxOwner passed
 * to the constructor.
 */
using System;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using System.Web.UI;
using DevExpress.Web;
using System.Drawing.Design;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapInternalCheckBoxControl : ASPxInternalWebControl {
		protected WebControl LabelControl { get; set; }
		protected WebControl InputControl { get; set; }
		protected LiteralControl TextControl { get; set; }
		protected WebControl ImageControl { get; private set; }

		protected IBSInternalCheckBoxOwner Owner { get; private set; }

		public BootstrapInternalCheckBoxControl(IBSInternalCheckBoxOwner owner) {
			Owner = owner;
		}

		/// <summary>
		/// True only for inline mode under Bootstrap 3; in later modes the inline flag only changes
		/// the render element chosen in PrepareControlHierarchy.
		/// </summary>
		protected bool IsInlineLabel {
			get { return Owner.InlineMode && Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3; }
		}
		protected bool HasLabelAroundInput {
			get { return Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3; }
		}
		/// <summary>
		/// False when the owner has no CheckEdit, which guards every CheckEdit access further down.
		/// </summary>
		protected bool HasErrorFrame {
			get { return Owner.CheckEdit != null && Owner.CheckEdit.IsErrorFrameRequired; }
		}

		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get {
				// In Bootstrap 3 inline mode the root itself is the label, so the input and text
				// go straight into it and no separate LabelControl exists.
				return IsInlineLabel ? HtmlTextWriterTag.Label : HtmlTextWriterTag.Div;
			}
		}
		protected override void ClearControlFields() {
			LabelControl = null;
			InputControl = null;
		}
		protected override void CreateControlHierarchy() {
			if(IsInlineLabel) {
				CreateInnerContent(this, true);
				return;
			}

			// Bootstrap 3 nests the input inside a label, while later modes put the input in the
			// root and add a sibling label only when text is shown and there is label text or an
			// icon. For example, HideText false with an empty LabelText and no Icon gives no
			// label. Every path creates InputControl, which PrepareInput relies on.
			bool createLabel = true;
			if(!HasLabelAroundInput) {
				CreateInput(this);
				createLabel = !Owner.HideText && (!string.IsNullOrEmpty(Owner.LabelText) || NeedImage);
			}

			if(createLabel) {
				LabelControl = DevExpress.Web.Internal.RenderUtils.CreateWebControl(HtmlTextWriterTag.Label);
				Controls.Add(LabelControl);
				CreateInnerContent(LabelControl, HasLabelAroundInput);
			}
		}
		/// <summary>
		/// hasInput tells whether container also holds the input; above Bootstrap 3 the icon and
		/// text are wrapped in a span instead of going straight into the container.
		/// </summary>
		protected void CreateInnerContent(WebControl container, bool hasInput) {
			if(hasInput)
				CreateInput(container);
			if(!Owner.HideText) {
				TextControl = new LiteralControl(Owner.LabelText);
				if(Internal.BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3) {
					var textControl = DevExpress.Web.Internal.RenderUtils.CreateWebControl(HtmlTextWriterTag.Span);
					if(NeedImage)
						CreateImage(textControl);
					textControl.Controls.Add(TextControl);
					container.Controls.Add(textControl);
				}
				else {
					if(NeedImage)
						CreateImage(container);
					container.Controls.Add(TextControl);
				}

				if(HasErrorFrame) {
					ErrorDisplayMode errorDisplayMode = Owner.CheckEdit.ValidationSettings.ErrorDisplayMode;
					switch(errorDisplayMode) {
						case ErrorDisplayMode.None:
							break;
						case ErrorDisplayMode.ImageWithTooltip:
							container.Controls.Add(new BootstrapEditErrorImageControl(Owner.CheckEdit));
							break;
						// For text error display, the error text goes inside the container when
						// that container holds the input; otherwise it is added to the root after
						// the label.
						default:
							if(hasInput) {
								container.Controls.Add(new BootstrapEditErrorTextControl(Owner.CheckEdit));
							}
							else {
								Controls.Add(new BootstrapEditErrorTextControl(Owner.CheckEdit));
							}
							break;
					}
				}
			}
		}
		protected void CreateInput(WebControl container) {
			InputControl = DevExpress.Web.Internal.RenderUtils.CreateWebControl(HtmlTextWriterTag.Input);
			container.Controls.Add(InputControl);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			var normalModeElement = Owner.InputType == "radio" ? Internal.BootstrapRenderElement.RadioButton : Internal.BootstrapRenderElement.CheckBox;
			var inlineModeElement = Owner.InputType == "radio" ? Internal.BootstrapRenderElement.InlineRadioButton : Internal.BootstrapRenderElement.InlineCheckBox;
			// Radio versus check box depends only on InputType being "radio"; any other value
			// renders as a check box.
			Internal.BootstrapRenderUtils.SetRenderElement(this, Owner.InlineMode ? inlineModeElement : normalModeElement);
			if(LabelControl != null) {
				Internal.BootstrapRenderUtils.SetRenderElement(LabelControl, Internal.BootstrapRenderElement.FormCheckLabel);
			}
			else {
				// With no separate label, the input is given static positioning.
				Internal.BootstrapRenderUtils.SetPosition(InputControl, Internal.BootstrapPosition.Static);
			}
			if(TextControl != null) {
				// An empty label text is replaced by a non-breaking space entity, so the text node
				// never renders empty.
				TextControl.Text = string.IsNullOrEmpty(Owner.LabelText) ? "&nbsp;" : Owner.LabelText; 
			}
			if(ImageControl != null) {
				Internal.BootstrapRenderUtils.PrepareIconControl(ImageControl, Owner.Icon, false, DesignMode);
			}
			if(HasErrorFrame) {
				DevExpress.Web.Internal.RenderUtils.AppendDefaultDXClassName(this, "dxbs-edit-error-frame");
				// The error look is applied only in design mode with ShowErrorFrame: on the input
				// above Bootstrap 3, on the root under Bootstrap 3.
				if(Owner.CheckEdit.DesignMode && Owner.CheckEdit.ShowErrorFrame) {
					if(Internal.BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3)
						Internal.BootstrapRenderUtils.SetRenderElement(InputControl, Internal.BootstrapRenderElement.InvalidFormControl);
					else
						Internal.BootstrapRenderUtils.SetRenderState(this, Internal.BootstrapRenderState.HasError);
				}
			}
			PrepareInput();
		}

		private void CreateImage(WebControl imageContainer) {
			ImageControl = Internal.BootstrapRenderUtils.CreateIconControl();
			RenderUtils.AppendDefaultDXClassName(ImageControl, "image");
			imageContainer.Controls.Add(ImageControl);
		}
		protected bool NeedImage {
			get {
				return !string.IsNullOrEmpty(Owner.Icon);
			}
		}
		protected void PrepareInput() {
			if(!string.IsNullOrEmpty(Owner.InputID))
				InputControl.ID = Owner.InputID;
			Internal.BootstrapRenderUtils.SetRenderElement(InputControl, Internal.BootstrapRenderElement.FormCheckInput);
			RenderUtils.PrepareInput(InputControl, Owner.InputType, string.Empty, string.Empty);
			// Only CheckState.Checked takes this branch; unchecked and any other state pass
			// "checked" as the last argument instead of an empty string.
			if(Owner.CheckState == CheckState.Checked) {
				RenderUtils.SetAttribute(InputControl, "checked", "checked", "");
			}
			else {
				RenderUtils.SetAttribute(InputControl, "checked", "checked", "checked");
			}
			// The input is disabled when either this control or the owner is disabled.
			if(!IsEnabled() || !Owner.Enabled) {
				RenderUtils.SetStringAttribute(InputControl, "disabled", "disabled");
			}
		}

	}
}
