/*
 * Defines layout components: a Row of columns, each column holding components, and a ScrollView
 * holding components. All of them store values through TryGetValue and the indexer, keyed by JSON
 * name. RowColumn and ScrollView satisfy IComponentsHolder through their Components property.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    public class RowColumn : Component, IComponentsHolder
    {
        [JsonProperty(PropertyName = "span")]
        public int Span { get { return TryGetValue<int>("span"); } set { this["span"] = value; } }
        /// <summary>
        /// Not created by this class, so a caller assigns a list before adding components.
        /// </summary>
        [JsonProperty(PropertyName = "components")]
        public List<Component> Components { get { return TryGetValue<List<Component>>("components"); } set { this["components"] = value; } }
    }
    public class Row : TitledComponent
    {
        public Row()
        {
            // A new Row starts with an empty column list, a TotalSpanCount of 12 and the kind
            // "row"; nothing here checks column spans against that total.
            Columns = new List<RowColumn>();
            TotalSpanCount = 12;
            Type = "row";
        }
        [JsonProperty(PropertyName = "columns")]
        public List<RowColumn> Columns { get { return TryGetValue<List<RowColumn>>("columns"); } set { this["columns"] = value; } }
        [JsonProperty(PropertyName = "totalSpanCount")]
        public int TotalSpanCount { get { return TryGetValue<int>("totalSpanCount"); } set { this["totalSpanCount"] = value; } }
        [JsonProperty(PropertyName = "wrap")]
        public Dictionary<string, int> Wrap { get { return TryGetValue<Dictionary<string, int>>("wrap"); } set { this["wrap"] = value; } }
    }
    public class ScrollView : Component, IComponentsHolder
    {
        public ScrollView()
        {
            Type = "scrollview";
        }
        [JsonProperty(PropertyName = "components")]
        public List<Component> Components { get { return TryGetValue<List<Component>>("components"); } set { this["components"] = value; } }
    }
}
