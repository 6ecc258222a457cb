/*
 * Describes a list widget and a family of call objects for a client-side logic script, all shaped
 * for Json.NET output under the names in their JsonProperty attributes. List keeps no fields of
 * its own: each property getter reads through TryGetValue<T> and each setter writes through the
 * indexer, both with a key equal to the property's JSON name. The Logic types form a tree: Logic
 * holds variables and a call sequence, and each LogicCall subclass writes its operation name into
 * Type in its constructor. LogicLoop, LogicSwitch and LogicCase nest further call arrays, and
 * Method pairs a Logic with its parameter list.
 */
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Security;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public class List : Component {
        /// <summary>
        /// Sets the inherited Type to "list", so every new instance carries its component kind
        /// without the caller assigning it.
        /// </summary>
        public List() {
            this.Type = "list";
        }
        /// <summary>
        /// Held as a string under "dataSource"; Lookup's DataSource is typed object, so the two are
        /// not interchangeable.
        /// </summary>
        [JsonProperty(PropertyName = "dataSource")] public string DataSource { get { return TryGetValue<string>("dataSource"); } set { this["dataSource"] = value; } }
        /// <summary>
        /// The click and hold handlers are typed object, so any value Json.NET can serialize may be
        /// stored; nothing here checks its shape.
        /// </summary>
        [JsonProperty(PropertyName = "onItemClick")] public object OnItemClick { get { return TryGetValue<object>("onItemClick"); } set { this["onItemClick"] = value; } }
        [JsonProperty(PropertyName = "onItemHold")] public object OnItemHold { get { return TryGetValue<object>("onItemHold"); } set { this["onItemHold"] = value; } }
        /// <summary>
        /// Component lists for items and, below, for groups; the constructor assigns neither, so a
        /// caller assigns a list before adding components to it.
        /// </summary>
        [JsonProperty(PropertyName = "itemComponents")] public List<Component> ItemComponents { get { return TryGetValue<List<Component>>("itemComponents"); } set { this["itemComponents"] = value; } }
        [JsonProperty(PropertyName = "groupComponents")] public List<Component> GroupComponents { get { return TryGetValue<List<Component>>("groupComponents"); } set { this["groupComponents"] = value; } }
        /// <summary>
        /// Typed object rather than bool, so a value other than a plain flag may be assigned;
        /// ShowSelectionControls follows the same pattern.
        /// </summary>
        [JsonProperty(PropertyName = "editEnabled")] public object EditEnabled { get { return TryGetValue<object>("editEnabled"); } set { this["editEnabled"] = value; } }
        /// <summary>
        /// SelectedItems and SelectedItemKeys are strings, not collections, so the selection itself
        /// is not kept in this object.
        /// </summary>
        [JsonProperty(PropertyName = "selectedItems")] public string SelectedItems { get { return TryGetValue<string>("selectedItems"); } set { this["selectedItems"] = value; } }
        [JsonProperty(PropertyName = "selectedItemKeys")] public string SelectedItemKeys { get { return TryGetValue<string>("selectedItemKeys"); } set { this["selectedItemKeys"] = value; } }
        /// <summary>
        /// Bool settings like this read back through TryGetValue&lt;bool&gt;; what an unset key
        /// yields is decided there, not in this class.
        /// </summary>
        [JsonProperty(PropertyName = "pullRefreshEnabled")] public bool PullRefreshEnabled { get { return TryGetValue<bool>("pullRefreshEnabled"); } set { this["pullRefreshEnabled"] = value; } }
        [JsonProperty(PropertyName = "selectionMode")] public string SelectionMode { get { return TryGetValue<string>("selectionMode"); } set { this["selectionMode"] = value; } }
        [JsonProperty(PropertyName = "showSelectionControls")] public object ShowSelectionControls { get { return TryGetValue<object>("showSelectionControls"); } set { this["showSelectionControls"] = value; } }
        [JsonProperty(PropertyName = "showDeleteControls")] public bool ShowDeleteControls { get { return TryGetValue<bool>("showDeleteControls"); } set { this["showDeleteControls"] = value; } }
        [JsonProperty(PropertyName = "deleteControlsMode")] public string DeleteControlsMode { get { return TryGetValue<string>("deleteControlsMode"); } set { this["deleteControlsMode"] = value; } }
        [JsonProperty(PropertyName = "grouped")] public string Grouped { get { return TryGetValue<string>("grouped"); } set { this["grouped"] = value; } }
        /// <summary>
        /// Same pattern as the one-line properties, with get through TryGetValue and set through
        /// the indexer under "onSelectionChanged"; it is a string, whereas the click and hold
        /// handlers are object.
        /// </summary>
        [JsonProperty(PropertyName = "onSelectionChanged")]
        public string OnSelectionChanged {
            get { return TryGetValue<string>("onSelectionChanged"); }
            set { this["onSelectionChanged"] = value; }
        }
    }

    /// <summary>
    /// Root of a logic script: Variables declares the named values and Calls lists the steps in
    /// array order. The attributes hide the type from IntelliSense and property grids, and any use
    /// draws a compiler warning.
    /// </summary>
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    public class Logic {
        [JsonProperty(PropertyName = "variables")]
        public LogicVariable[] Variables;
        [JsonProperty(PropertyName = "calls")]
        public LogicCall[] Calls;
        public Logic() { }
    }
    /// <summary>
    /// Pairs a value expression with its own nested call array; it is the element type of
    /// LogicSwitch.Cases.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicCase {
        [JsonProperty(PropertyName = "valueExpr")]
        public string ValueExpr;
        [JsonProperty(PropertyName = "calls")]
        public LogicCall[] Calls;
        public LogicCase() { }
    }
    /// <summary>
    /// Call with Type "Delete", naming an object-or-key expression, a store id and a variable to
    /// receive an error, all plain strings serialized as given.
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicDelete : LogicCall {
        [JsonProperty(PropertyName = "objectOrKeyExpr")]
        public string ObjectOrKeyExpr;
        [JsonProperty(PropertyName = "storeId")]
        public string StoreId;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
        public LogicDelete() {
            Type = "Delete";
        }
    }
    /// <summary>
    /// Call with Type "Eval"; it holds one expression string and the name of a variable for its
    /// error.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Obsolete("This type is not used anymore.  For more details and possible solutions, refer to the https://support.example/bcid=BC4279")]
    [System.ComponentModel.Browsable(false)]
    public class LogicEval : LogicCall {
        [JsonProperty(PropertyName = "expr")]
        public string Expr;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
        public LogicEval() {
            Type = "Eval";
        }
    }
    /// <summary>
    /// Call with Type "Event", carrying a flow number and a return expression.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicEvent : LogicCall {
        /// <summary>
        /// When Json.NET default-value handling is set to ignore, a Flow of -1 is left out of the
        /// output because it matches the declared default.
        /// </summary>
        [JsonProperty(PropertyName = "flow")]
        [System.ComponentModel.DefaultValue(-1)]
        public int Flow;
        [JsonProperty(PropertyName = "returnExpr")]
        public string ReturnExpr;
        public LogicEvent() {
            Type = "Event";
        }
    }
    /// <summary>
    /// Call with Type "Call", naming a function, its argument list as name/expression pairs, and
    /// the variable that receives the result.
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicFunctionCall : LogicCall {
        [JsonProperty(PropertyName = "functionName")]
        public string FunctionName;
        [JsonProperty(PropertyName = "params")]
        public LogicFunctionParameter[] Params;
        [JsonProperty(PropertyName = "resultVariableName")]
        public string ResultVariableName;
        public LogicFunctionCall() {
            Type = "Call";
        }
    }
    /// <summary>
    /// One named argument expression in LogicFunctionCall.Params; the empty constructor leaves both
    /// strings null.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicFunctionParameter {
        [JsonProperty(PropertyName = "name")]
        public string Name;
        [JsonProperty(PropertyName = "expr")]
        public string Expr;
        public LogicFunctionParameter() {
        }
    }
    /// <summary>
    /// Call with Type "Login"; the login and password are given as expressions, with separate
    /// variable names for the result and the error.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Obsolete("This type is not used anymore.")]
    [System.ComponentModel.Browsable(false)]
    public class LogicLogin : LogicCall {
        [JsonProperty(PropertyName = "loginExpr")]
        public string LoginExpr;
        [JsonProperty(PropertyName = "passwordExpr")]
        public string PasswordExpr;
        [JsonProperty(PropertyName = "resultVariableName")]
        public string ResultVariableName;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
        public LogicLogin() {
            Type = "Login";
        }
    }
    /// <summary>
    /// Call with Type "Loop": ValueExpr plus a nested Calls body, so loops can nest to any depth
    /// through LogicCall arrays.
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Obsolete("This type is not used anymore.")]
    public class LogicLoop : LogicCall {
        [JsonProperty(PropertyName = "valueExpr")]
        public string ValueExpr;
        [JsonProperty(PropertyName = "calls")]
        public LogicCall[] Calls;
        public LogicLoop() {
            Type = "Loop";
        }
    }
    /// <summary>
    /// Carries no data besides its Type "NavigateBack".
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Obsolete("This type is not used anymore.")]
    public class LogicNavigateBack : LogicCall {
        public LogicNavigateBack() {
            Type = "NavigateBack";
        }
    }
    /// <summary>
    /// Call with Type "NavigateToView"; the target can be given as a fixed ViewId or as ViewIdExpr,
    /// and nothing here requires that only one is set. OverrideHistory is false unless assigned.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicNavigateToView : LogicCall {
        [JsonProperty(PropertyName = "viewId")]
        public string ViewId;
        [JsonProperty(PropertyName = "viewIdExpr")]
        public string ViewIdExpr;
        [JsonProperty(PropertyName = "viewParameters")]
        public LogicParameter[] ViewParameters;
        [JsonProperty(PropertyName = "overrideHistory")]
        public bool OverrideHistory;
        public LogicNavigateToView() {
            Type = "NavigateToView";
        }
    }
    /// <summary>
    /// Name/value-expression pair shared by LogicNavigateToView.ViewParameters and
    /// Method.Parameters.
    /// </summary>
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    public class LogicParameter {
        [JsonProperty(PropertyName = "name")]
        public string Name;
        [JsonProperty(PropertyName = "valueExpr")]
        public string ValueExpr;
        public LogicParameter() {
        }
    }
    /// <summary>
    /// Call with Type "ResetObject"; it names only the variable it acts on.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicResetObject : LogicCall {
        [JsonProperty(PropertyName = "variableName")]
        public string VariableName;
        public LogicResetObject() {
            Type = "ResetObject";
        }
    }
    /// <summary>
    /// Call with Type "Save"; it mirrors LogicDelete but takes ObjectExpr in place of an
    /// object-or-key expression.
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicSave : LogicCall {
        [JsonProperty(PropertyName = "objectExpr")]
        public string ObjectExpr;
        [JsonProperty(PropertyName = "storeId")]
        public string StoreId;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
        public LogicSave() {
            Type = "Save";
        }
    }
    /// <summary>
    /// Call with Type "SendRequest": Url and Method are literal strings, while data and headers are
    /// expressions. Timeout is a string rather than a number, and Options stays null unless
    /// assigned.
    /// </summary>
    [Obsolete("This type is not used anymore.")]
    [System.ComponentModel.Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicSendRequest : LogicCall {
        [JsonProperty(PropertyName = "url")]
        public string Url;
        [JsonProperty(PropertyName = "method")]
        public string Method;
        [JsonProperty(PropertyName = "dataExpr")]
        public string DataExpr;
        [JsonProperty(PropertyName = "variableName")]
        public string VariableName;
        [JsonProperty(PropertyName = "errorVariableName")]
        public string ErrorVariableName;
        [JsonProperty(PropertyName = "cacheResponse")]
        public bool CacheResponse;
        [JsonProperty(PropertyName = "headersExpr")]
        public string HeadersExpr;
        [JsonProperty(PropertyName = "timeout")]
        public string Timeout;
        [JsonProperty(PropertyName = "options")]
        public SendRequestOptions Options;
        public LogicSendRequest() {
            Type = "SendRequest";
        }
    }
    /// <summary>
    /// Not marked obsolete or hidden, unlike the Logic types around it.
    /// </summary>
    public class SendRequestOptions {
        /// <summary>
        /// DefaultValue(true) is what Json.NET compares against under ignore default-value
        /// handling, so with that setting a true value is omitted from the output.
        /// </summary>
        [JsonProperty(PropertyName = "processData"), DefaultValue(true)]
        public bool ProcessData;
    }
    /// <summary>
    /// Call with Type "SetValue", pairing a left-hand target expression with a value expression.
    /// </summary>
    [Obsolete("This type is not used anymore.")]
    [System.ComponentModel.Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicSetValue : LogicCall {
        [JsonProperty(PropertyName = "leftExpr")]
        public string LeftExpr;
        [JsonProperty(PropertyName = "valueExpr")]
        public string ValueExpr;
        public LogicSetValue() {
            Type = "SetValue";
        }
    }
    /// <summary>
    /// Call with Type "ShowAlert"; the message and title are both expressions, not literal text.
    /// </summary>
    [Obsolete("This type is not used anymore.")]
    [System.ComponentModel.Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class LogicShowAlert : LogicCall {
        [JsonProperty(PropertyName = "messageExpr")]
        public string MessageExpr;
        [JsonProperty(PropertyName = "titleExpr")]
        public string TitleExpr;
        public LogicShowAlert() {
            Type = "ShowAlert";
        }
    }
    /// <summary>
    /// Call with Type "Switch", holding an expression, an array of LogicCase branches and an
    /// Otherwise call array.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    public class LogicSwitch : LogicCall {
        [JsonProperty(PropertyName = "expr")]
        public string Expr;
        [JsonProperty(PropertyName = "cases")]
        public LogicCase[] Cases;
        [JsonProperty(PropertyName = "otherwise")]
        public LogicCall[] Otherwise;
        public LogicSwitch() {
            Type = "Switch";
        }
    }
    /// <summary>
    /// One entry of Logic.Variables. Its Type is an ordinary string field, not a call
    /// discriminator, and Parameter is a plain flag that is false unless set.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Never)]
    [Obsolete("This type is not used anymore.")]
    [System.ComponentModel.Browsable(false)]
    public class LogicVariable {
        [JsonProperty(PropertyName = "type")]
        public string Type;
        [JsonProperty(PropertyName = "name")]
        public string Name;
        [JsonProperty(PropertyName = "parameter")]
        public bool Parameter;
        [JsonProperty(PropertyName = "value")]
        public object Value;
        public LogicVariable() {
        }
    }
    /// <summary>
    /// Pairs a Logic body with its LogicParameter list; both stay null after the empty constructor.
    /// </summary>
    [System.ComponentModel.Browsable(false)]
    [Obsolete("This type is not used anymore.")]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class Method {
        [JsonProperty(PropertyName = "logic")]
        public Logic Logic;
        [JsonProperty(PropertyName = "parameters")]
        public LogicParameter[] Parameters;
        public Method() {
        }
    }
}
