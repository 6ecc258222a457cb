/*
 * Supplies the layout builder with Bootstrap controls. RegisterKnownTypes maps each ASPx editor,
 * the button and the builder's layout interfaces to Bootstrap types with optional setup callbacks.
 * PrepareEditor gives editors the shared editor CSS classes. The explicit
 * ILayoutBuilderControlProvider members hand out the dialog control, content control, wrappers and
 * separators, and set per-item CSS classes. The dialog control, CSS classes and button class are
 * set only in the constructor.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapLayoutBuilderControlProvider : LayoutBuilderControlProvider, ILayoutBuilderControlProvider {
		protected DialogControl DialogControl { get; private set; }
		protected BootstrapEditorCssClassesBase CssClasses { get; private set; }
		protected string ButtonCssClass { get; private set; }
		public BootstrapLayoutBuilderControlProvider(DialogControl dialogControl, BootstrapEditorCssClassesBase cssClasses, string buttonCssClass) {
			DialogControl = dialogControl;
			CssClasses = cssClasses;
			ButtonCssClass = buttonCssClass;
		}
		protected override void RegisterKnownTypes() {
			RegisterControl<ASPxButtonEdit, BootstrapButtonEdit>(PrepareEditor);
			RegisterControl<ASPxComboBox, BootstrapComboBox>(PrepareEditor);
			RegisterControl<ASPxTextBox, BootstrapTextBox>(PrepareEditor);
			RegisterControl<ASPxSpinEdit, BootstrapSpinEdit>(PrepareEditor);
			RegisterControl<ASPxTimeEdit, BootstrapTimeEdit>(PrepareEditor);
			RegisterControl<ASPxDateEdit, BootstrapDateEdit>(PrepareEditor);
			RegisterControl<ASPxDropDownEdit, BootstrapDropDownEdit>(PrepareEditor);
			// Check boxes and radio buttons get a second callback that sets the FormControlStatic
			// render element, besides the usual CSS class setup.
			RegisterControl<ASPxCheckBox, BootstrapCheckBox>(PrepareEditor, r => BootstrapRenderUtils.SetRenderElement(r, BootstrapRenderElement.FormControlStatic));
			RegisterControl<ASPxRadioButton, BootstrapRadioButton>(PrepareEditor, r => BootstrapRenderUtils.SetRenderElement(r, BootstrapRenderElement.FormControlStatic));
			RegisterControl<ASPxRadioButtonList, BootstrapRadioButtonList>(PrepareEditor);
			RegisterControl<ASPxCheckBoxList, BootstrapCheckBoxList>(PrepareEditor);
			RegisterControl<ASPxListBox, BootstrapListBox>(PrepareEditor);
			RegisterControl<ASPxMemo, BootstrapMemo>(PrepareEditor);
			RegisterControl<ASPxLabel, BootstrapLabel>(PrepareEditor);
			// Buttons skip PrepareEditor; instead their control CSS class is set to the button
			// class passed to the constructor.
			RegisterControl<ASPxButton, BootstrapButton>(
				btn => { btn.CssClasses.Control = ButtonCssClass; }
			);
			RegisterControl<ASPxBinaryImage, BootstrapBinaryImage>(PrepareEditor);
			// The builder's layout interfaces map to the Bootstrap dialog classes without setup
			// callbacks; tabbed groups become BootstrapDialogTabbedLayoutGroup.
			RegisterControl<ILayoutItem, BootstrapDialogLayoutItem>();
			RegisterControl<ITabbedLayoutGroup, BootstrapDialogTabbedLayoutGroup>();
			RegisterControl<ILayoutGroup, BootstrapDialogLayoutGroup>();
		}
		/// <summary>
		/// Editors that do not implement IBootstrapEditorCssClassesOwner are left unchanged; the
		/// others receive the provider's CssClasses through Assign.
		/// </summary>
		protected void PrepareEditor<T>(T editor) {
			var cssClassesOwner = editor as IBootstrapEditorCssClassesOwner;
			if(cssClassesOwner != null)
				cssClassesOwner.CssClasses.Assign(CssClasses);
		}
		DialogControl ILayoutBuilderControlProvider.GetDialogControl() {
			return DialogControl;
		}
		ContentControl ILayoutBuilderControlProvider.CreateContentControl() {
			return new ContentControl();
		}
		WebControl ILayoutBuilderControlProvider.CreateControlSeparator() {
			return BootstrapDialogControlWrapper.CreateSeparator();
		}
		WebControl ILayoutBuilderControlProvider.CreateControlWrapper() {
			return new BootstrapDialogControlWrapper();
		}
		void ILayoutBuilderControlProvider.UpdateEditorAfterCreate<TEditor>(TEditor editor) {
			// Every created editor except a binary image is stretched to 100% width.
			if(!(editor is BootstrapBinaryImage))
				editor.Width = Unit.Percentage(100);
		}
		/// <summary>
		/// Intentionally empty: external help text is not placed by this provider.
		/// </summary>
		void ILayoutBuilderControlProvider.SetEditorExternalHelpText(ASPxTextEdit textEdit, string helpText, HelpTextPosition position) {
		}
		void ILayoutBuilderControlProvider.UpdateLayoutItem(ILayoutItem item, double wrappersCount) {
			var layoutItem = item as BootstrapLayoutItem;
			// Overwrites any earlier Control class. For example, wrappersCount 2 gives "row
			// dxbs-cc2".
			layoutItem.CssClasses.Control = String.Format("row dxbs-cc{0}", wrappersCount);
		}
	}
}
