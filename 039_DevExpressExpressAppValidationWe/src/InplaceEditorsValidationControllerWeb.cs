/*
 * Wires DevExpress ASP.NET editors to the current view's validation rules so that the rules run in
 * the browser. For a grid list editor, it hands the grid to an InplaceValidationHelperWeb and
 * answers that helper's member-type and rule-list requests from the view's object type. For a
 * property editor in edit mode, it sets display options, has the helper register client scripts,
 * and fills the editor's error cell once per subscription. The error comes either from values the
 * client posted or from the server-side error. The helper is detached when view controls are
 * destroyed or when a list view is deactivated.
 */
using System;
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Web.Editors;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Web.Templates;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.Persistent.Validation;
using DevExpress.Web;
namespace DevExpress.ExpressApp.Validation.Web {
	public class InplaceEditorsValidationControllerWeb : InplaceEditorsValidationControllerBase {
		/// <summary>
		/// Created lazily for the first grid editor; both detach paths check for null because a
		/// view may never have had a grid.
		/// </summary>
		private InplaceValidationHelperWeb validationHelper;
		/// <summary>
		/// Other list editors get no in-place validation here. The handlers are hooked before
		/// Attach because Attach builds the grid scripts at once and raises GetMemberType and
		/// GetRuleList for each editable column.
		/// </summary>
		protected override void ApplyListEditorValidationSettings(ListEditor listEditor) {
			if(listEditor is ASPxGridListEditor) {
				ASPxGridListEditor gridListEditor = (ASPxGridListEditor)listEditor;
				if(validationHelper == null) {
					validationHelper = new InplaceValidationHelperWeb();
				}
				validationHelper.GetRuleList += validationHelper_GetRuleList;
				validationHelper.GetMemberType += validationHelper_GetMemberType;
				validationHelper.Attach(gridListEditor.Grid, gridListEditor.IsBatchMode, PropertyEditor_ControlCreated, gridListEditor.BatchEditModeHelper);
			}
		}
		protected override void OnViewControlsDestroying() {
			base.OnViewControlsDestroying();
			if(validationHelper != null) {
				validationHelper.GetRuleList -= validationHelper_GetRuleList;
				validationHelper.GetMemberType -= validationHelper_GetMemberType;
				validationHelper.Detach();
			}
		}
		/// <summary>
		/// Leaves MemberType null for a field the object type lacks, and the helper then skips that
		/// column.
		/// </summary>
		void validationHelper_GetMemberType(Object sender, GetMemberTypeEventArgs e) {
			IMemberInfo memberInfo = View.ObjectTypeInfo.FindMember(e.FieldName);
			if(memberInfo != null) {
				e.MemberType = memberInfo.MemberType;
			}
		}
		void validationHelper_GetRuleList(Object sender, GetRuleListEventArgs e) {
			e.RulesList = GetRuleListForMember(View.ObjectTypeInfo.Type, e.FieldName, true);
		}
		/// <summary>
		/// Lists get the error image to the right with dynamic display, while detail forms get
		/// static space below the editor. The return value is the client Init handler: with a
		/// valid-image URL "ok.png", the format yields function(s, e) { SetEditorIsValid(s,
		/// "ok.png"); }, because the doubled braces become single ones.
		/// </summary>
		private string ApplyInitialValidationSettings(ASPxEdit editor) {
			String validationOnInitScript = "";
			editor.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ErrorDisplayMode.ImageWithTooltip;
			if(View is ListView) {
				editor.ValidationSettings.ErrorTextPosition = ErrorTextPosition.Right;
				editor.ValidationSettings.Display = Display.Dynamic;
			}
			else {
				editor.ValidationSettings.ErrorTextPosition = ErrorTextPosition.Bottom;
				editor.ValidationSettings.Display = Display.Static;
			}
			validationOnInitScript = String.Format(@"function(s, e) {{ SetEditorIsValid(s, ""{0}""); }}", GetErrorImageInfo(ValidationResultType.Valid).ImageUrl);
			return validationOnInitScript;
		}
		#region Editors Validation
		/// <summary>
		/// A lookup shows either a find edit or a drop-down, and validation must target the one
		/// actually used. The out flag tells the caller which one it is, since the required check
		/// differs between them.
		/// </summary>
		private ASPxEdit GetLookupControl(ASPxLookupPropertyEditor lookupPropertyEditor, out bool useFindEdit) {
			useFindEdit = lookupPropertyEditor.UseFindEdit();
			if(useFindEdit) {
				return lookupPropertyEditor.FindEdit.Editor;
			}
			else {
				return lookupPropertyEditor.DropDownEdit.DropDown;
			}
		}
		/// <summary>
		/// Unsubscribes itself at the end, so each subscription made in
		/// ApplyPropertyEditorValidationSettings prepares the cell only once.
		/// </summary>
		private void aspxPropertyEditor_PrepareErrorCell(object sender, PrepareErrorCellEventArgs e) {
			e.Handled = true;
			ASPxPropertyEditor aspxPropertyEditor = (ASPxPropertyEditor)sender;
			ASPxEdit control = null;
			if(aspxPropertyEditor is ASPxLookupPropertyEditor) {
				bool useFindEdit;
				control = GetLookupControl((ASPxLookupPropertyEditor)aspxPropertyEditor, out useFindEdit);
			}
			else {
				control = aspxPropertyEditor.Editor as ASPxEdit;
			}
			PrepareEditorErrorCell(aspxPropertyEditor, control);
			aspxPropertyEditor.PrepareErrorCell -= aspxPropertyEditor_PrepareErrorCell;
		}
		/// <summary>
		/// Returns an empty string when no hash was stored, so any current object is then treated
		/// as changed.
		/// </summary>
		private String GetStoredObjectHash(ASPxPropertyEditor propertyEditor) {
			Object loadedObjecHash = null;
			if(propertyEditor.EditorClientInfo.TryGet("ObjectHash", ref loadedObjecHash)) {
				return loadedObjecHash as string;
			}
			return String.Empty;
		}
		/// <summary>
		/// False when there is no application; otherwise reads the flag that PrepareEditorErrorCell
		/// resets after each use.
		/// </summary>
		private bool IsValidationOnCallback() {
			return Application != null && ((WebApplication)Application).ClientServerInfo.GetValue<bool>("PostDataImmediately");
		}
		private void PrepareEditorErrorCell(ASPxPropertyEditor propertyEditor, ASPxEdit control) {
			string errorText = String.Empty;
			string imageUrl = String.Empty;
			// The stored hash ties the client info to one object. When the editor now shows a
			// different object, its old error text and image are cleared instead of being shown
			// for the new one.
			if(propertyEditor.CurrentObject != null) {
				String objectHash = propertyEditor.CurrentObject.GetHashCode().ToString();
				String loadedObjecHash = GetStoredObjectHash(propertyEditor);
				if(objectHash != loadedObjecHash) {
					propertyEditor.EditorClientInfo.Clear();
				}
			}
			// With the flag set, the error comes from values stored in the client info under
			// ErrorTextKey and ErrorImageUrlKey; missing keys leave both null, which clears the
			// error. Otherwise the server-side message and icon are used.
			if(IsValidationOnCallback()) {
				Object errorTextValue = null;
				Object imageUrlValue = null;
				propertyEditor.EditorClientInfo.TryGet(InplaceValidationHelperWeb.ErrorTextKey, ref errorTextValue);
				propertyEditor.EditorClientInfo.TryGet(InplaceValidationHelperWeb.ErrorImageUrlKey, ref imageUrlValue);
				errorText = (string)errorTextValue;
				imageUrl = (string)imageUrlValue;
			}
			else {
				errorText = propertyEditor.ErrorMessage;
				ImageInfo icon = propertyEditor.ErrorIcon;
				imageUrl = icon.IsEmpty ? "" : propertyEditor.ErrorIcon.ImageUrl;
			}
			// An error is shown only when both text and image are present. Setting the JS
			// properties to null clears an error left from an earlier render.
			if(!String.IsNullOrEmpty(errorText) && !string.IsNullOrEmpty(imageUrl)) {
				control.JSProperties[InplaceValidationHelperWeb.ErrorTextJSPropertyName] = errorText;
				control.JSProperties[InplaceValidationHelperWeb.ErrorImageUrlJSPropertyName] = imageUrl;
				control.CssClass = control.CssClass + " " + WebPropertyEditor.GetValidationCssClasses(propertyEditor);
			}
			else {
				control.JSProperties[InplaceValidationHelperWeb.ErrorTextJSPropertyName] = null;
				control.JSProperties[InplaceValidationHelperWeb.ErrorImageUrlJSPropertyName] = null;
			}
			((WebApplication)Application).ClientServerInfo.SetValue("PostDataImmediately", false);
		}
		#endregion
		/// <summary>
		/// Only list views detach here; OnViewControlsDestroying detaches for any view. Both paths
		/// unsubscribe before Detach, so the helper stops calling back into this controller.
		/// </summary>
		protected override void OnDeactivated() {
			if(View is ListView) {
				if(validationHelper != null) {
					validationHelper.GetRuleList -= validationHelper_GetRuleList;
					validationHelper.GetMemberType -= validationHelper_GetMemberType;
					validationHelper.Detach();
				}
			}
			base.OnDeactivated();
		}
		/// <summary>
		/// Acts only on ASPx editors in edit mode that have at least one rule. A plain ASPxEdit is
		/// tested first, so the lookup branch runs only when the editor control is not an ASPxEdit.
		/// Any other editor leaves editor null and gets neither scripts nor the error-cell handler.
		/// </summary>
		protected override void ApplyPropertyEditorValidationSettings(PropertyEditor propertyEditor, IList<IRule> ruleList) {
			if((propertyEditor != null) && (propertyEditor is ASPxPropertyEditor) && ruleList.Count > 0) {
				ASPxPropertyEditor aspxPropertyEditor = (ASPxPropertyEditor)propertyEditor;
				if(aspxPropertyEditor.ViewEditMode == ViewEditMode.Edit) {
					ASPxEdit editor = null;
					RequiredFieldValidationType requiredFieldValidationType = RequiredFieldValidationType.Value;
					String inplaceValidationScript = "";
					if(aspxPropertyEditor.Editor is ASPxEdit) {
						editor = (ASPxEdit)aspxPropertyEditor.Editor;
						inplaceValidationScript = ApplyInitialValidationSettings(editor);
					}
					else if(aspxPropertyEditor is ASPxLookupPropertyEditor) {
						ASPxLookupPropertyEditor lookupPropertyEditor = (ASPxLookupPropertyEditor)aspxPropertyEditor;
						bool useFindEdit;
						editor = GetLookupControl(lookupPropertyEditor, out useFindEdit);
						inplaceValidationScript = ApplyInitialValidationSettings(editor);
						// A find edit shows typed text, so the required check is made on its defined
						// (cpIsEmpty) state; a drop-down is checked on its value.
						requiredFieldValidationType = (useFindEdit) ? RequiredFieldValidationType.DefinedState : RequiredFieldValidationType.Value;
					}
					if(editor != null) {
						aspxPropertyEditor.PrepareErrorCell += aspxPropertyEditor_PrepareErrorCell;
						InplaceValidationHelperWeb.ApplyEditorValidationSettings(editor, ruleList, propertyEditor.CurrentObject, propertyEditor.MemberInfo.MemberType, inplaceValidationScript, requiredFieldValidationType);
					}
				}
			}
		}
	}
}
