/*
 * Builds client-side components for actions: buttons, lookups, action sheets and typed editors. It
 * wires their values, visibility and click scripts to the ClientModelManager by registering named
 * model properties and binding to them. CreateComponent chooses the component by action type.
 * Every execute script comes from GetExecuteActionClientScript, which wraps the call in a
 * confirmation dialog when the action has a confirmation message. Captions, placeholders and hints
 * pass through OnCustomizeLocalization first, so CustomizeLocalizedValue subscribers can replace
 * the text. Most property names are built from the action Id's client identifier plus a fixed
 * suffix.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Mobile.Templates.ActionContainers;
using DevExpress.ExpressApp.Templates;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;

namespace DevExpress.ExpressApp.Mobile.Templates {
    public class ActionComponentFactory : ISupportLocalizationCustomization {
        /// <summary>
        /// Model in which all per-action properties are registered; icons are the exception and go
        /// to the application's global model manager.
        /// </summary>
        ClientModelManager clientModel;
        public ActionComponentFactory(ClientModelManager clientModel) {
            this.clientModel = clientModel;
        }
        /// <summary>
        /// Builds the name as the client identifier of the action Id plus "ComponentVisible" and
        /// registers it. It is static so other code holding the same manager can reach the same
        /// toggle property.
        /// </summary>
        public static ModelProperty GetHideBehindButtonVisibilityProperty(ClientModelManager clientModel, ActionBase action) {
            string propertyName = action.Id.ToClientIdentifier() + "ComponentVisible";
            return clientModel.RegisterProperty(propertyName);
        }
        /// <summary>
        /// The component's Visible becomes the toggle binding, and the returned button flips it on
        /// each click. For a binding expression B the click script is "B = !B".
        /// </summary>
        public Button HideBehindButton(ActionBase action, Component component) {
            ModelProperty modelProperty = GetHideBehindButtonVisibilityProperty(clientModel, action);
            var switchVisible = clientModel.BindToModel(modelProperty.Name);
            component.Visible = switchVisible;

            var result = CreateButton(action);
            result.OnClick = string.Format("{0} = !{0}", switchVisible);
            return result;
        }
        /// <summary>
        /// additionalComponents stays null unless action sheets are built. An action of none of the
        /// handled types returns null. A non-hierarchical single-choice action whose item type is
        /// neither mode nor operation throws NotSupportedException.
        /// </summary>
        public Component CreateComponent(ActionBase action, out Component[] additionalComponents) {
            additionalComponents = null;
            var singleChoiceAction = action as SingleChoiceAction;
            Component result = null;
            if(singleChoiceAction != null) {
                if(singleChoiceAction.IsHierarchical()) {
                    result = CreateComponentForSingleChoiceAction(ref additionalComponents, singleChoiceAction);
                }
                else {
                    switch(singleChoiceAction.ItemType) {
                        case SingleChoiceActionItemType.ItemIsMode:
                            result = CreateCombobox(singleChoiceAction);
                            break;
                        case SingleChoiceActionItemType.ItemIsOperation:
                            result = CreateComponentForSingleChoiceAction(ref additionalComponents, singleChoiceAction);
                            break;
                        default:
                            throw new NotSupportedException();
                    }
                }
            }
            // These type checks are separate ifs, so each one assigns result independently of the
            // single-choice branch above.
            if(action is ParametrizedAction) {
                result = CreateParametrizedControl(((ParametrizedAction)action));
            }
            if((action is SimpleAction) || (action is PopupWindowShowAction)) {
                var button = CreateButton(action);
                button.OnClick = GetExecuteActionClientScript(action);
                result = button;
            }
            return result;
        }
        /// <summary>
        /// There are three cases: more than one choice counting nested levels gives action sheets
        /// behind a toggle button, exactly one top item gives a button with that item's parameter,
        /// and no items gives a parameterless button.
        /// </summary>
        private Component CreateComponentForSingleChoiceAction(ref Component[] additionalComponents, SingleChoiceAction singleChoiceAction) {
            Component result;
            // HasMoreThanOneItem looks down through a lone item, so one root item with two
            // children also lands here.
            if(singleChoiceAction.Items.HasMoreThanOneItem()) {
                result = CreateActionSheet(out additionalComponents, singleChoiceAction);
                // The root sheet is appended after the nested sheets so every sheet is emitted as
                // an extra component, while the returned button only toggles the root sheet's
                // visibility.
                var listOfAdditionalComponents = additionalComponents.ToList();
                listOfAdditionalComponents.Add(result);
                additionalComponents = listOfAdditionalComponents.ToArray();
                return HideBehindButton(singleChoiceAction, result);
            }
            // Reaching this point with one item means every level below it has at most one item;
            // only the top item's parameter is used.
            if(singleChoiceAction.Items.Count == 1) {
                var singleChoiceActionItem = singleChoiceAction.Items[0];
                var singleChoiceActionParameter = CreateSingleChoiceActionParameter(singleChoiceAction, singleChoiceActionItem);
                Button button = CreateButton(singleChoiceAction);
                button.OnClick = GetExecuteActionClientScript(singleChoiceAction, singleChoiceActionParameter);
                return button;
            }
            // An empty item list gives a button that executes the action with no parameter.
            var button1 = CreateButton(singleChoiceAction);
            button1.OnClick = GetExecuteActionClientScript(singleChoiceAction);
            result = button1;
            return result;
        }
        /// <summary>
        /// Data comes from the item's client-script parameter data only while the application is
        /// creating the client application, and falls back to actionItem.Data when that is null.
        /// Text is the localized "Caption". Id is the action Id and item id path joined by "_" and
        /// then converted to a client identifier.
        /// </summary>
        public SingleChoiceActionParameter CreateSingleChoiceActionParameter(SingleChoiceAction singleChoiceAction, ChoiceActionItem actionItem) {
            object data = null;
            // The cast requires the action's Application to be a MobileApplication and throws
            // InvalidCastException otherwise.
            if(((MobileApplication)singleChoiceAction.Application).ClientApplicationCreating) {
                data = actionItem.GetClientScriptOnExecuteActionParameterData();
            }
            if(data == null) {
                data = actionItem.Data;
            }
            var localizeChoiceActionItemPropertyEventArgs = new LocalizeChoiceActionItemPropertyEventArgs("Caption", actionItem.Caption, singleChoiceAction, actionItem);
            OnCustomizeLocalization(localizeChoiceActionItemPropertyEventArgs);
            return new SingleChoiceActionParameter {
                Id = (singleChoiceAction.Id + "_" + actionItem.GetIdPath()).ToClientIdentifier(),
                IdPath = actionItem.GetIdPath(),
                Text = localizeChoiceActionItemPropertyEventArgs.LocalizedValue,
                Data = data
            };
        }
        /// <summary>
        /// The base script comes from the application's FunctionsManager, and
        /// getActionParameterScript is passed through unchanged. Callers pass "$value", "$data" or
        /// a SingleChoiceActionParameter. When ConfirmationMessage is set, the HTML-encoded
        /// formatted message is stored under
        /// "ActionConfirmationMessages.&lt;id&gt;ConfirmationMessage", even if the script is empty.
        /// </summary>
        public string GetExecuteActionClientScript(ActionBase action, object getActionParameterScript = null) {
            string script = ((MobileApplication)action.Controller.Application).FunctionsManager.GetExecuteActionClientScript(action, getActionParameterScript);
            if(!string.IsNullOrEmpty(action.ConfirmationMessage)) {
                var actionConfirmationMessageProperty = action.Id.ToClientIdentifier() + "ConfirmationMessage";
                var worksWith = clientModel.BindToModel("ActionConfirmationMessages." + actionConfirmationMessageProperty, HttpUtility.HtmlEncode(action.GetFormattedConfirmationMessage()));
                if(!string.IsNullOrEmpty(script)) {
                    var localizeActionPropertyEventArgs = new LocalizeActionPropertyEventArgs("Caption", action.Caption, action);
                    OnCustomizeLocalization(localizeActionPropertyEventArgs);
                    // Doubled braces are literal braces for string.Format. The action runs only
                    // inside yesNext. message is the binding expression rather than literal text,
                    // and the title is the localized caption, JavaScript-string-encoded inside
                    // quotes.
                    script = string.Format("$functions.ShowConfirmDialog({{ yesNext: function() {{ {0} }}, message: {1}, title: '{2}', yesText: DevExpress.localization.message.format('Yes'), noText: DevExpress.localization.message.format('No') }})", script, worksWith, HttpUtility.JavaScriptStringEncode(localizeActionPropertyEventArgs.LocalizedValue));
                }
            }
            return script;
        }
        /// <summary>
        /// Kind is the model's "Kind" enum name in lower case. Text or Icon may be null depending
        /// on the merged paint style.
        /// </summary>
        private Button CreateButton(ActionBase action) {
            var button = new Button() {
                Text = GetCaption(action),
                Icon = GetIcon(action),
                Kind = action.Model.GetValue<ActionKind>("Kind").ToString().ToLowerInvariant()
            };
            return button;
        }
        /// <summary>
        /// CreateActionSheets returns nested sheets first and the root sheet last. The root is
        /// returned, and the rest go out as additional components. The root title is the localized
        /// action caption.
        /// </summary>
        private Component CreateActionSheet(out Component[] additionalComponents, SingleChoiceAction singleChoiceAction) {
            additionalComponents = null;
            var localizeActionPropertyEventArgs = new LocalizeActionPropertyEventArgs("Caption", singleChoiceAction.Caption, singleChoiceAction);
            OnCustomizeLocalization(localizeActionPropertyEventArgs);
            var actionSheets = CreateActionSheets(singleChoiceAction, singleChoiceAction.Items, localizeActionPropertyEventArgs.LocalizedValue);
            var result = actionSheets.Last();
            actionSheets.Remove(result);
            additionalComponents = actionSheets.ToArray();
            return result;
        }
        /// <summary>
        /// Produces a lookup that lists item parameters by their "text" field. With no items, the
        /// lookup gets no data source or value bindings.
        /// </summary>
        private Component CreateCombobox(SingleChoiceAction singleChoiceAction) {
            var lookup = new Lookup();
            lookup.Id = singleChoiceAction.Id;
            lookup.CloseOnOutsideClick = true;
            lookup.DisplayExpression = "text";
            if(singleChoiceAction.Items.Count > 0) {
                var singleChoiceActionParameters = new List<SingleChoiceActionParameter>();
                int selectedItemIndex = -1;
                for(int i = 0; i < singleChoiceAction.Items.Count; i++) {
                    var singleChoiceActionItem = singleChoiceAction.Items[i];
                    var singleChoiceActionParameter = CreateSingleChoiceActionParameter(singleChoiceAction, singleChoiceActionItem);
                    // The comparison is by reference with SelectedItem. The index stays -1 when no
                    // item is selected.
                    if(singleChoiceActionItem == singleChoiceAction.SelectedItem) {
                        selectedItemIndex = i;
                    }
                    singleChoiceActionParameters.Add(singleChoiceActionParameter);
                }
                ModelProperty modelProperty = clientModel.RegisterProperty((lookup.Id).ToClientIdentifier() + "_DataSource");
                modelProperty.DefaultValue = singleChoiceActionParameters.ToArray();
                lookup.DataSource = clientModel.BindToModel(modelProperty.Name);
                ModelProperty valueModelProperty = clientModel.RegisterProperty((lookup.Id).ToClientIdentifier() + "Value");
                // The underscore-prefixed property stores the value the user last picked, while
                // the plain "Value" property is computed by its getter and setter.
                ModelProperty inputValueModelProperty = clientModel.RegisterProperty("_" + ((lookup.Id).ToClientIdentifier() + "Value"));
                string bindedInputValueProperty = clientModel.BindToModel(inputValueModelProperty.Name);
                // The getter returns the stored input when it is truthy, otherwise the preselected
                // entry. For example, index 2 yields "return <dataSource>[2];". With -1 neither
                // branch returns, so the value is undefined.
                valueModelProperty.Getter = string.Format("if(!!{0}) {{ return {0}; }} if({2}>=0) {{ return {1}[{2}]; }} ", bindedInputValueProperty, clientModel.BindToModel(modelProperty.Name), selectedItemIndex);
                // The setter runs the action with the chosen $value and then stores it. If the
                // execute script is empty, the setter is empty and nothing is stored.
                string clientScript = GetExecuteActionClientScript(singleChoiceAction, "$value");
                if(!string.IsNullOrEmpty(clientScript)) {
                    clientScript += string.Format("{0} = $value;", clientModel.BindToModel(inputValueModelProperty.Name));
                }
                valueModelProperty.Setter = clientScript;
                lookup.Value = clientModel.BindToModel(valueModelProperty.Name);
            }
            return lookup;
        }
        /// <summary>
        /// CaptionAndImage is the base style merged with the action's own; the result decides
        /// whether GetIcon and GetCaption return anything.
        /// </summary>
        private ActionItemPaintStyle GetPaintStyle(ActionItemPaintStyle actionPaintStyle) {
            return ActionItemPaintStyleMerger.Merge(ActionItemPaintStyle.CaptionAndImage, actionPaintStyle);
        }
        /// <summary>
        /// Chooses the editor from ValueType by exact type match: DateTime gives DateBox, bool
        /// gives Switch, and int, decimal, float or double give NumberBox. Anything else, including
        /// nullable forms such as int?, falls to a search-mode Input with a clear button.
        /// </summary>
        private Editor CreateParametrizedControlCore(ParametrizedAction action) {
            Editor result;
            Type valueType = action.ValueType;
            if(valueType == typeof(DateTime)) {
                result = new DateBox();
            }
            else if(valueType == typeof(bool)) {
                result = new Switch();
            }
            else if(valueType == typeof(int) || valueType == typeof(decimal) || valueType == typeof(float) || valueType == typeof(double)) {
                result = new NumberBox();
            }
            else {
                result = new Input();
                ((Input)result).ShowClearButton = true;
                ((Input)result).Mode = "search";
            }
            return result;
        }
        /// <summary>
        /// Uses a stored/computed property pair. "_&lt;id&gt;InputValue" holds the value, and
        /// "&lt;id&gt;InputValue" reads it in its getter; its setter executes the action and then
        /// stores $value. The placeholder is NullValuePrompt when set, otherwise ShortCaption. The
        /// hint is set only for a non-empty ToolTip.
        /// </summary>
        private Editor CreateParametrizedControl(ParametrizedAction action) {
            var result = CreateParametrizedControlCore(action);
            var parametrizedActionInputValuePropertyName = action.Id.ToClientIdentifier() + "InputValue";
            var parametrizedActionInputValueProperty = clientModel.RegisterProperty(parametrizedActionInputValuePropertyName);
            var parametrizedActionInputValueModelProperty = clientModel.RegisterProperty("_" + parametrizedActionInputValuePropertyName);
            // The getter reads the stored property through $model directly instead of a
            // BindToModel expression.
            parametrizedActionInputValueProperty.Getter = "return $model." + parametrizedActionInputValueModelProperty.Name;
            string clientScript = GetExecuteActionClientScript(action, "$value");
            if(!string.IsNullOrEmpty(clientScript)) {
                clientScript += string.Format("{0}=$value;", clientModel.BindToModel(parametrizedActionInputValueModelProperty.Name));
            }
            parametrizedActionInputValueProperty.Setter = clientScript;
            result.Value = clientModel.BindToModel(parametrizedActionInputValueProperty.Name);
            LocalizeActionPropertyEventArgs localizeActionPropertyEventArgs = null;
            if(!string.IsNullOrEmpty(action.NullValuePrompt)) {
                localizeActionPropertyEventArgs = new LocalizeActionPropertyEventArgs("NullValuePrompt", action.NullValuePrompt, action);
            }
            else {
                localizeActionPropertyEventArgs = new LocalizeActionPropertyEventArgs("ShortCaption", action.ShortCaption, action);
            }
            OnCustomizeLocalization(localizeActionPropertyEventArgs);
            result.Placeholder = localizeActionPropertyEventArgs.LocalizedValue;
            if(!string.IsNullOrEmpty(action.ToolTip)) {
                var localizeActionPropertyEventArgs2 = new LocalizeActionPropertyEventArgs("ToolTip", action.ToolTip, action);
                OnCustomizeLocalization(localizeActionPropertyEventArgs2);
                result.Hint = localizeActionPropertyEventArgs2.LocalizedValue;
            }
            // This Id uses the raw action Id, not its client identifier.
            result.Id = action.Id + "Container";
            return result;
        }
        /// <summary>
        /// Returns a binding to a global model property holding the image as base64, but only when
        /// the merged style shows images and the image resolves; otherwise it returns null. The
        /// property is keyed by image name, so actions sharing an image share one property.
        /// </summary>
        public string GetIcon(ActionBase action) {
            var paintStyle = GetPaintStyle(action.PaintStyle);
            if(paintStyle == ActionItemPaintStyle.Image || paintStyle == ActionItemPaintStyle.CaptionAndImage) {
                var globalModelManager = ((MobileApplication)action.Controller.Application).GlobalModelManager;
                if(!string.IsNullOrEmpty(action.ImageName)) {
                    string imageBase64 = ImageHelper.GetImageBase64(action.ImageName);
                    if(!string.IsNullOrEmpty(imageBase64)) {
                        var modelPropertyName = "Icon_" + action.ImageName.ToClientIdentifier();
                        var modelProperty = globalModelManager.RegisterProperty(modelPropertyName);
                        modelProperty.DefaultValue = imageBase64;
                        return globalModelManager.BindToModel(modelPropertyName);
                    }
                }
            }
            return null;
        }
        /// <summary>
        /// Also returns the caption for the Image style when there is no ImageName, so an
        /// image-only action without an image still gets text.
        /// </summary>
        public string GetCaption(ActionBase action) {
            var paintStyle = GetPaintStyle(action.PaintStyle);
            if(paintStyle == ActionItemPaintStyle.Caption
                || paintStyle == ActionItemPaintStyle.CaptionAndImage
                || (paintStyle == ActionItemPaintStyle.Image && string.IsNullOrEmpty(action.ImageName))) {
                var localizeActionPropertyEventArgs = new LocalizeActionPropertyEventArgs("Caption", action.Caption, action);
                OnCustomizeLocalization(localizeActionPropertyEventArgs);
                return localizeActionPropertyEventArgs.LocalizedValue;
            }
            return null;
        }
        /// <summary>
        /// Recursive. Each level's nested sheets come before their parent, and the sheet for this
        /// collection is always last. For items A (with children A1, A2) and B, the result is [A's
        /// sheet, root sheet], and the root lists A and B.
        /// </summary>
        private List<ActionSheet> CreateActionSheets(SingleChoiceAction action, ChoiceActionItemCollection itemCollections, string title) {
            var actionSheets = new List<ActionSheet>();
            var dataSource = new List<SingleChoiceActionParameter>();
            foreach(var item in itemCollections) {
                var dataSourceItem = CreateSingleChoiceActionParameter(action, item);
                // This raises the localization event again for the same caption; that result
                // becomes the child sheet's title.
                var localizeChoiceActionItemPropertyEventArgs = new LocalizeChoiceActionItemPropertyEventArgs("Caption", item.Caption, action, item);
                OnCustomizeLocalization(localizeChoiceActionItemPropertyEventArgs);
                if(item.Items.Count > 0) {
                    // Last() takes the child level's own root sheet; that level's deeper nested
                    // sheets are kept and added before it.
                    var childSheets = CreateActionSheets(action, item.Items, localizeChoiceActionItemPropertyEventArgs.LocalizedValue);
                    var actionSheet = childSheets.Last();
                    childSheets.Remove(actionSheet);
                    actionSheets.AddRange(childSheets);
                    // Replaces the child level's action-based Id with one built from the item's
                    // parameter Id; its visibility flag starts false.
                    actionSheet.Id = dataSourceItem.Id + "ActionSheet";
                    var visibilityModelProperty = clientModel.RegisterProperty(dataSourceItem.Id + "ActionSheetVisibleItem");
                    visibilityModelProperty.DefaultValue = false;
                    actionSheet.Visible = clientModel.BindToModel(visibilityModelProperty.Name);
                    actionSheets.Add(actionSheet);
                }
                dataSource.Add(dataSourceItem);
            }
            // Each level's own sheet gets the action-based Id; for nested levels, the caller
            // replaces it above.
            actionSheets.Add(new ActionSheet() {
                Id = action.Id.ToClientIdentifier() + "ActionSheet",
                Title = title,
                DataSource = dataSource,
                OnItemClick = GetActionSheetOnItemClickScript(action)
            });
            return actionSheets;
        }
        /// <summary>
        /// There are three outcomes. A condition equal to "true" gives a constant false property.
        /// Other conditions give a computed getter. No conditions give a binding under
        /// "ActionsActivity.&lt;id&gt;Active", initialised to Active &amp;&amp; Enabled.
        /// </summary>
        public string GetActionActive(ActionBase action) {
            var hideConditions = MobileControllerExtensionsHelper.Instance.GetVisibleConditions(action);
            if(hideConditions.Contains("true")) {
                var activeModelProperty = clientModel.RegisterProperty(action.Id.ToClientIdentifier() + "Active");
                activeModelProperty.DefaultValue = false;
                return clientModel.BindToModel(activeModelProperty.Name);
            }
            if(hideConditions.Count() > 0) {
                ModelProperty property = clientModel.RegisterProperty(action.Id.ToClientIdentifier() + "Active");
                property.Getter = GetVisibleGetter(hideConditions);
                return clientModel.BindToModel(property.Name);
            }
            var actionActiveProperty = action.Id.ToClientIdentifier() + "Active";
            return clientModel.BindToModel("ActionsActivity." + actionActiveProperty, action.Active.ResultValue && action.Enabled.ResultValue);
        }
        /// <summary>
        /// Any condition that holds sets result to false; otherwise the returned value stays true.
        /// </summary>
        private static string GetVisibleGetter(IEnumerable<string> hideConditions) {
            // For conditions "a" and "b" the script is "var result = true;if(a) { result = false;
            // } if(b) { result = false; } return result;".
            string script = "var result = true;";
            foreach(string condition in hideConditions) {
                script += string.Format("if({0}) {{ result = false; }} ", condition);
            }
            script += "return result;";
            return script;
        }
        /// <summary>
        /// When the clicked item's id has an "ActionSheetVisibleItem" model entry, meaning it owns
        /// a child sheet, the script sets that entry to the string 'true' to open it. Otherwise it
        /// executes the action with the clicked $data.
        /// </summary>
        private string GetActionSheetOnItemClickScript(ActionBase action) {
            return string.Format(@"if($model[{0}+'ActionSheetVisibleItem']!==undefined) {{
                            $model[{0}+'ActionSheetVisibleItem'] = 'true'; 
                        }} 
                        else {{ 
                            {1} 
                        }}", WindowManager.BindToDataProperty("id"), GetExecuteActionClientScript(action, "$data"));
        }
        /// <summary>
        /// Raised for each localizable string before use; the factory reads LocalizedValue back
        /// afterwards, so a subscriber's change takes effect.
        /// </summary>
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                this.CustomizeLocalizedValue(this, args);
            }
        }
    }
}
