// Stand-in for the outside mobile platform's client model (built into fragment 054's assembly): the JSON components, data stores and sources, commands and the client model manager that the fragment's editors and templates fill.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Mobile.MobileModel;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
    /// <summary>A client model property whose value the client computes with the Getter script (and writes back with Setter).</summary>
    public class CalculatedField {
        [JsonProperty(PropertyName = "name")]
        public string Name { get; set; }
        [JsonProperty(PropertyName = "getter", NullValueHandling = NullValueHandling.Ignore)]
        public string Getter { get; set; }
        [JsonProperty(PropertyName = "setter", NullValueHandling = NullValueHandling.Ignore)]
        public string Setter { get; set; }
    }
    public class Field {
        [JsonProperty(PropertyName = "name")]
        public string Name { get; set; }
        [JsonProperty(PropertyName = "type")]
        public string Type { get; set; }
    }
    public class DataStore {
        [JsonProperty(PropertyName = "id")]
        public string Id { get; set; }
        [JsonProperty(PropertyName = "type")]
        public string Type { get; set; }
        [JsonProperty(PropertyName = "fields", NullValueHandling = NullValueHandling.Ignore)]
        public List<Field> Fields { get; set; }
    }
    /// <summary>A store the client reads from the data service's OData url.</summary>
    public class ODataStore : DataStore {
        public ODataStore() { Type = "odata"; }
        [JsonProperty(PropertyName = "url")]
        public string Url { get; set; }
        [JsonProperty(PropertyName = "key", NullValueHandling = NullValueHandling.Ignore)]
        public string Key { get; set; }
        [JsonProperty(PropertyName = "keyType", NullValueHandling = NullValueHandling.Ignore)]
        public string KeyType { get; set; }
        [JsonProperty(PropertyName = "headers", NullValueHandling = NullValueHandling.Ignore)]
        public List<RequestHeader> Headers { get; set; }
    }
    public class DataSource {
        [JsonProperty(PropertyName = "id")]
        public string Id { get; set; }
        [JsonProperty(PropertyName = "store")]
        public object Store { get; set; }
        [JsonProperty(PropertyName = "expand", NullValueHandling = NullValueHandling.Ignore)]
        public List<string> Expand { get; set; }
        [JsonProperty(PropertyName = "filter", NullValueHandling = NullValueHandling.Ignore)]
        public object Filter { get; set; }
        [JsonProperty(PropertyName = "calculatedFields", NullValueHandling = NullValueHandling.Ignore)]
        public List<CalculatedField> CalculatedFields { get; } = new List<CalculatedField>();
        [JsonProperty(PropertyName = "group", NullValueHandling = NullValueHandling.Ignore)]
        public string Group { get; set; }
        [JsonProperty(PropertyName = "sort", NullValueHandling = NullValueHandling.Ignore)]
        public List<DataSourceSorting> Sort { get; set; }
        /// <summary>Asks the store to load that navigation property with the objects (once).</summary>
        public void AddExpand(string expand) {
            if(Expand == null) Expand = new List<string>();
            if(!Expand.Contains(expand)) Expand.Add(expand);
        }
    }
    /// <summary>One sort criterion of a client data source.</summary>
    public class DataSourceSorting {
        [JsonProperty(PropertyName = "getter")]
        public string Getter { get; set; }
        [JsonProperty(PropertyName = "desc")]
        public bool Desc { get; set; }
    }
    /// <summary>An item of a single-choice action as the client sees it.</summary>
    public class SingleChoiceActionParameter {
        [JsonProperty(PropertyName = "id")]
        public string Id { get; set; }
        [JsonProperty(PropertyName = "idPath")]
        public string IdPath { get; set; }
        [JsonProperty(PropertyName = "text")]
        public string Text { get; set; }
        [JsonProperty(PropertyName = "data")]
        public object Data { get; set; }
        [JsonProperty(PropertyName = "items", NullValueHandling = NullValueHandling.Ignore)]
        public List<SingleChoiceActionParameter> Items { get; set; }
    }
    /// <summary>A toolbar or menu command of a view.</summary>
    public class Command : Component {
        public Command() { Type = "command"; }
        [JsonProperty(PropertyName = "title")]
        public string Title { get { return TryGetValue<string>("title"); } set { this["title"] = value; } }
        [JsonProperty(PropertyName = "icon")]
        public string Icon { get { return TryGetValue<string>("icon"); } set { this["icon"] = value; } }
        [JsonProperty(PropertyName = "onExecute")]
        public object OnExecute { get { return TryGetValue<object>("onExecute"); } set { this["onExecute"] = value; } }
        [JsonProperty(PropertyName = "locateInMenu")]
        public string LocateInMenu { get { return TryGetValue<string>("locateInMenu"); } set { this["locateInMenu"] = value; } }
        /// <summary>Where the command goes on each device kind (desktop, phone, tablet).</summary>
        [JsonProperty(PropertyName = "container")]
        public Dictionary<string, string> Container { get { return TryGetValue<Dictionary<string, string>>("container"); } set { this["container"] = value; } }
        [JsonProperty(PropertyName = "location")]
        public string location { get { return TryGetValue<string>("location"); } set { this["location"] = value; } }
        [JsonProperty(PropertyName = "showText")]
        public object ShowText { get { return TryGetValue<object>("showText"); } set { this["showText"] = value; } }
        [JsonProperty(PropertyName = "disabled")]
        public object Disabled { get { return TryGetValue<object>("disabled"); } set { this["disabled"] = value; } }
    }
    public class Button : Component {
        public Button() { Type = "button"; }
        [JsonProperty(PropertyName = "text")]
        public string Text { get { return TryGetValue<string>("text"); } set { this["text"] = value; } }
        [JsonProperty(PropertyName = "icon")]
        public string Icon { get { return TryGetValue<string>("icon"); } set { this["icon"] = value; } }
        [JsonProperty(PropertyName = "kind")]
        public string Kind { get { return TryGetValue<string>("kind"); } set { this["kind"] = value; } }
        [JsonProperty(PropertyName = "onClick")]
        public object OnClick { get { return TryGetValue<object>("onClick"); } set { this["onClick"] = value; } }
        [JsonProperty(PropertyName = "disabled")]
        public object Disabled { get { return TryGetValue<object>("disabled"); } set { this["disabled"] = value; } }
    }
    public class ActionSheet : Component {
        public ActionSheet() { Type = "actionsheet"; }
        [JsonProperty(PropertyName = "title")]
        public string Title { get { return TryGetValue<string>("title"); } set { this["title"] = value; } }
        [JsonProperty(PropertyName = "dataSource")]
        public object DataSource { get { return TryGetValue<object>("dataSource"); } set { this["dataSource"] = value; } }
        [JsonProperty(PropertyName = "onItemClick")]
        public object OnItemClick { get { return TryGetValue<object>("onItemClick"); } set { this["onItemClick"] = value; } }
    }
    public class Label : Component {
        public Label() { Type = "label"; }
        [JsonProperty(PropertyName = "text")]
        public string Text { get { return TryGetValue<string>("text"); } set { this["text"] = value; } }
    }
    public class Image : Component {
        public Image() { Type = "image"; }
        [JsonProperty(PropertyName = "src")]
        public string Src { get { return TryGetValue<string>("src"); } set { this["src"] = value; } }
    }
    public class FileImage : Image {
        public FileImage() { Type = "fileimage"; }
    }
    /// <summary>A link that opens its Href (or runs OnClick).</summary>
    public class LinkComponent : Component {
        public LinkComponent() { Type = "link"; }
        [JsonProperty(PropertyName = "text")]
        public string Text { get { return TryGetValue<string>("text"); } set { this["text"] = value; } }
        [JsonProperty(PropertyName = "link")]
        public string Link { get { return TryGetValue<string>("link"); } set { this["link"] = value; } }
        [JsonProperty(PropertyName = "onClick")]
        public object OnClick { get { return TryGetValue<object>("onClick"); } set { this["onClick"] = value; } }
    }
    public class Input : Editor {
        public Input() { Type = "input"; }
        [JsonProperty(PropertyName = "mode")]
        public string Mode { get { return TryGetValue<string>("mode"); } set { this["mode"] = value; } }
        [JsonProperty(PropertyName = "showClearButton")]
        public bool ShowClearButton { get { return TryGetValue<bool>("showClearButton"); } set { this["showClearButton"] = value; } }
        [JsonProperty(PropertyName = "mask")]
        public string Mask { get { return TryGetValue<string>("mask"); } set { this["mask"] = value; } }
        [JsonProperty(PropertyName = "useMaskedValue")]
        public bool UseMaskedValue { get { return TryGetValue<bool>("useMaskedValue"); } set { this["useMaskedValue"] = value; } }
    }
    public class Passbox : Input {
        public Passbox() { Type = "passbox"; }
    }
    public class TextArea : Input {
        public TextArea() { Type = "textarea"; }
    }
    public class DateBox : Editor {
        public DateBox() { Type = "datebox"; }
        [JsonProperty(PropertyName = "format")]
        public string Format { get { return TryGetValue<string>("format"); } set { this["format"] = value; } }
    }
    public class NumberBox : Editor {
        public NumberBox() { Type = "numberbox"; }
        [JsonProperty(PropertyName = "showSpinButtons")]
        public bool ShowSpinButtons { get { return TryGetValue<bool>("showSpinButtons"); } set { this["showSpinButtons"] = value; } }
        [JsonProperty(PropertyName = "min")]
        public object Min { get { return TryGetValue<object>("min"); } set { this["min"] = value; } }
        [JsonProperty(PropertyName = "max")]
        public object Max { get { return TryGetValue<object>("max"); } set { this["max"] = value; } }
        [JsonProperty(PropertyName = "format")]
        public string Format { get { return TryGetValue<string>("format"); } set { this["format"] = value; } }
    }
    public class Fieldset : TitledComponent, IComponentsHolder {
        public Fieldset() { Type = "fieldset"; Components = new List<Component>(); }
        [JsonProperty(PropertyName = "components")]
        public List<Component> Components { get { return TryGetValue<List<Component>>("components"); } set { this["components"] = value; } }
    }
}
