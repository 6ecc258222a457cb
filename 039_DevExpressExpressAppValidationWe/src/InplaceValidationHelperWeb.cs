/*
 * Generates browser-side validation scripts for DevExpress web editors and grids from validation
 * rules. The event-args types carry a field name out to a subscriber and bring a member type or
 * rule list back. Attach stores the grid and its mode and builds the scripts right away. In batch
 * mode it asks subscribers for each editable column's type and rules and installs one
 * row-validating handler; otherwise it hooks a supplied handler to each column's property editor
 * and caches those editors so that Detach can unhook them. The static editor method needs no
 * instance and installs Init, LostFocus and Validation handlers on a single editor.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.Persistent.Validation;
using DevExpress.Web;
using DevExpress.Web.Rendering;
using DevExpress.ExpressApp.Web.Utils;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Templates;
namespace DevExpress.ExpressApp.Validation.Web {
	/// <summary>
	/// Carries a field name; RulesList stays null unless a subscriber sets it, and the grid then
	/// skips the column.
	/// </summary>
	public class GetRuleListEventArgs : EventArgs {
		private String fieldName;
		private IList<IRule> rulesList;
		public GetRuleListEventArgs(String fieldName) {
			this.fieldName = fieldName;
		}
		public String FieldName {
			get { return fieldName; }
		}
		public IList<IRule> RulesList {
			get { return rulesList; }
			set { rulesList = value; }
		}
	}
	/// <summary>
	/// MemberType stays null unless a subscriber finds the field; a null type also makes the grid
	/// skip the column.
	/// </summary>
	public class GetMemberTypeEventArgs : EventArgs {
		private String fieldName;
		private Type memberType;
		public GetMemberTypeEventArgs(String fieldName) {
			this.fieldName = fieldName;
		}
		public String FieldName {
			get { return fieldName; }
		}
		public Type MemberType {
			get { return memberType; }
			set { memberType = value; }
		}
	}
	public class InplaceValidationHelperWeb {
		/// <summary>
		/// Filled only outside batch mode, and emptied by Detach after the handler is unhooked.
		/// </summary>
		private List<ASPxPropertyEditor> propertyEditorsCache = new List<ASPxPropertyEditor>();
		private ASPxGridView grid;
		private bool isBatchEditMode;
		private ASPxGridBatchModeHelper batchModeHelper;
		private EventHandler<EventArgs> propertyEditorControlCreatedHandler;
		/// <summary>
		/// Names of client properties set on editors through JSProperties. The two Key constants
		/// name entries that the controller reads from a property editor's client info.
		/// </summary>
		internal const string ErrorTextJSPropertyName = "cpValidationText";
		internal const string ErrorImageUrlJSPropertyName = "cpValidationImage";
		internal const string ErrorTextKey = "ErrorText";
		internal const string ErrorImageUrlKey = "ImageUrl";
		/// <summary>
		/// Format template in which {0} receives the error-image setup, {1} receives the rule
		/// scripts, and doubled braces become literal JavaScript braces. The editor's own result is
		/// combined with the rule validator's, so a failure in either marks the value invalid.
		/// Because JavaScript hoists var, errorImageUrl is undefined when the value is valid.
		/// </summary>
		private static string editorValidationScriptTemplate =
@"function(s, e) {{
    var editorValue = e.value;
    var errorText = e.isValid ? """" : e.errorText;
    var clientSideValidator = new ClientSideValidator(editorValue, errorText);
    {0}
    {1}
    clientSideValidator.Validate();
    var isValid = clientSideValidator.GetIsValid();
    e.isValid = e.isValid && isValid;
    if(!e.isValid) {{
        e.errorText = clientSideValidator.GetErrorMessage();
        var errorImageUrl = clientSideValidator.GetErrorImageUrl();
        SetEditorErrorImage(s, errorImageUrl);
    }}
    setEditorValidationClientInfo(s, e.isValid, e.errorText, errorImageUrl);
    ApplyValidationCssClass(s, e.isValid, clientSideValidator.GetErrorImageName());
}}";
		#region Events
		/// <summary>
		/// Explicit add and remove accessors over a private delegate let OnGetRuleList raise the
		/// event. With no subscriber, the args keep a null result.
		/// </summary>
		private EventHandler<GetRuleListEventArgs> getRuleList;
		public event EventHandler<GetRuleListEventArgs> GetRuleList {
			add { getRuleList += value; }
			remove { getRuleList -= value; }
		}
		private void OnGetRuleList(GetRuleListEventArgs args) {
			if(getRuleList != null) {
				getRuleList(this, args);
			}
		}
		private EventHandler<GetMemberTypeEventArgs> getMemberType;
		public event EventHandler<GetMemberTypeEventArgs> GetMemberType {
			add { getMemberType += value; }
			remove { getMemberType -= value; }
		}
		private void OnGetMemberType(GetMemberTypeEventArgs args) {
			if(getMemberType != null) {
				getMemberType(this, args);
			}
		}
		#endregion
		#region Grid Editors Validation
		/// <summary>
		/// Runs from Attach, so the fields it reads must already be set. Batch mode needs a batch
		/// helper and skips its read-only columns, and a column gets a script only when both a
		/// member type and rules come back. For a column "Name" with one rule, the builder first
		/// gets var columnsValidationHandlers = { }; and then columnsValidationHandlers["Name"] =
		/// function() { ...rule script... }; on its own line.
		/// </summary>
		protected void ApplyGridValidationSettings() {
			StringBuilder gridValidationScriptBuilder = new StringBuilder();
			grid.SettingsEditing.BatchEditSettings.AllowValidationOnEndEdit = true;
			foreach(GridViewDataColumn column in grid.DataColumns) {
				if(isBatchEditMode) {
					if(batchModeHelper != null && !batchModeHelper.ReadOnlyColumns.Contains(column.FieldName)) {
						string fieldName = column.FieldName;
						GetMemberTypeEventArgs memberTypeInfo = new GetMemberTypeEventArgs(fieldName);
						OnGetMemberType(memberTypeInfo);
						Type memberType = memberTypeInfo.MemberType;
						GetRuleListEventArgs rulesInfo = new GetRuleListEventArgs(fieldName);
						OnGetRuleList(rulesInfo);
						IList<IRule> rulesList = rulesInfo.RulesList;
						if((rulesList != null) && (memberType != null)) {
							StringBuilder scriptBuilder = new StringBuilder();
							foreach(IRule rule in rulesList) {
								scriptBuilder.Append(ValidationScriptGenerator.GetRuleValidationScript(rule, null, memberType, RequiredFieldValidationType.Value));
							}
							if(scriptBuilder.Length > 0) {
								if(gridValidationScriptBuilder.Length == 0) {
									gridValidationScriptBuilder.Append("var columnsValidationHandlers = { };");
								}
								gridValidationScriptBuilder.AppendFormat("columnsValidationHandlers[\"{0}\"] = function() {{ {1} }};", column.FieldName, scriptBuilder.ToString());
								gridValidationScriptBuilder.AppendLine();
							}
						}
					}
				}
				else if(column.EditItemTemplate is EditModeDataItemTemplate) {
					EditModeDataItemTemplate template = (EditModeDataItemTemplate)column.EditItemTemplate;
					if(template.PropertyEditor is ASPxPropertyEditor) {
						ASPxPropertyEditor aspxPropertyEditor = (ASPxPropertyEditor)template.PropertyEditor;
						aspxPropertyEditor.ControlCreated += propertyEditorControlCreatedHandler;
						propertyEditorsCache.Add(aspxPropertyEditor);
					}
				}
			}
			// The per-column functions are injected into the handler's body and share its scope,
			// so any reference to clientSideValidator inside them sees the validator made for the
			// current column. A failed rule that does not need to prevent committing only shows
			// the cell error. Otherwise the cell's validation info is marked invalid and its error
			// image is set with a delay. The theme name completes the error cell id.
			if(gridValidationScriptBuilder.Length > 0) {
				string errorImageInitScript = ValidationScriptGenerator.DefineErrorImageUrls("clientSideValidator.SetErrorImageUrl(\"{0}\", \"{1}\");");
				ClientSideEventsHelper.AssignClientHandlerSafe(grid, "BatchEditRowValidating", string.Format(
@"function(s, e) {{
    {0};
    for(key in columnsValidationHandlers) {{
        var column = s.GetColumnByField(key);
        if(column) {{
            var columnIndex = column.index;
            var columnValidationInfo = e.validationInfo[columnIndex];
            if(columnValidationInfo) {{
            var editorValue = columnValidationInfo.value;
            var isValid = columnValidationInfo.isValid;
            var errorText = columnValidationInfo.errorText;
            var clientSideValidator = new ClientSideValidator(editorValue, errorText);
            {1}
            columnsValidationHandlers[key]();
            clientSideValidator.Validate();
            if(!clientSideValidator.GetIsValid()) {{
                isValid = isValid && (!clientSideValidator.NeedPreventCommitting());
                var errorImageUrl = clientSideValidator.GetErrorImageUrl();
                errorText = clientSideValidator.GetErrorMessage();
                if(isValid) {{
                    BatchModeShowCellValidationError(s, e.visibleIndex, columnIndex, ""dxGridView_gvCellError_{2}"", errorText, errorImageUrl);
                }}
                else {{
                    columnValidationInfo.isValid = isValid;
                    columnValidationInfo.errorText = errorText;
                    SetCellErrorImageDelayed(s, e.visibleIndex, columnIndex, ""dxGridView_gvCellError_{2}"", errorImageUrl); 
                }}
            }}
            }}
        }}
    }}
}}", gridValidationScriptBuilder.ToString(), errorImageInitScript, BaseXafPage.CurrentTheme), "GridBatchEditRowValidatingHandler");
			}
		}
		public void Attach(ASPxGridView grid, bool isBatchEditMode, EventHandler<EventArgs> propertyEditorControlCreatedHandler, ASPxGridBatchModeHelper batchModeHelper) {
			this.grid = grid;
			this.isBatchEditMode = isBatchEditMode;
			this.propertyEditorControlCreatedHandler = propertyEditorControlCreatedHandler;
			this.batchModeHelper = batchModeHelper;
			ApplyGridValidationSettings();
		}
		/// <summary>
		/// Without a batch helper, batch mode produces no column scripts because of the null check
		/// in ApplyGridValidationSettings.
		/// </summary>
		public void Attach(ASPxGridView grid, bool isBatchEditMode, EventHandler<EventArgs> propertyEditorControlCreatedHandler) {
			Attach(grid, isBatchEditMode, propertyEditorControlCreatedHandler, null);
		}
		/// <summary>
		/// Unhooks every cached editor before clearing the cache, then drops the grid, handler and
		/// batch helper; the mode flag is kept.
		/// </summary>
		public void Detach() {
			foreach(ASPxPropertyEditor aspxPropertyEditor in propertyEditorsCache) {
				aspxPropertyEditor.ControlCreated -= propertyEditorControlCreatedHandler;
			}
			propertyEditorsCache.Clear();
			grid = null;
			propertyEditorControlCreatedHandler = null;
			batchModeHelper = null;
		}
		#endregion
		#region Editors Validation
		/// <summary>
		/// Init gets the caller's script, LostFocus makes the editor validate when focus leaves it,
		/// and the Validation handler runs every rule's generated script. The same currentObject,
		/// memberType and required-field type are passed for each rule.
		/// </summary>
		public static void ApplyEditorValidationSettings(ASPxEdit editor, IList<IRule> ruleList, Object currentObject, Type memberType, string validationOnInitScript, RequiredFieldValidationType requiredFieldValidationType) {
			StringBuilder validationScriptBuilder = new StringBuilder();
			ClientSideEventsHelper.AssignClientHandlerSafe(editor, "Init", validationOnInitScript, "Validation_ScriptOnInit");
			ClientSideEventsHelper.AssignClientHandlerSafe(editor, "LostFocus", "function(s, e) { s.Validate(); }", "Validation_ScriptOnLoad");
			editor.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ErrorDisplayMode.ImageWithTooltip;
			foreach(IRule rule in ruleList) {
				validationScriptBuilder.Append(ValidationScriptGenerator.GetRuleValidationScript(rule, currentObject, memberType, requiredFieldValidationType));
			}
			string errorImageInitScript = ValidationScriptGenerator.DefineErrorImageUrls("clientSideValidator.SetErrorImageUrl(\"{0}\", \"{1}\");");
			string validationScript = string.Format(editorValidationScriptTemplate, errorImageInitScript, validationScriptBuilder.ToString());
			ClientSideEventsHelper.AssignClientHandlerSafe(editor, "Validation", validationScript, "ValidationScript");
		}
		#endregion
	}
}
