/*
 * Defines the form layout components: a color picker editor, the form itself, collapsible groups,
 * tab containers and tabs. Each layout class keeps its settings in the component key/value store
 * under JSON names. Each also exposes its children through IComponentsHolder.Components, so code
 * can walk the tree without knowing the concrete type. Form and GroupItem hand back their item
 * list directly. TabbedItem and Tab build a new list each call, so changes to that list do not
 * reach the stored tabs or items.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using DevExpress.ExpressApp.Mobile.Services;

namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    public class ColorPicker : Editor
    {
        public ColorPicker()
        {
            // The "colorpicker" type value is also the key ComponentsCreationConverter matches to
            // rebuild this class from JSON.
            Type = "colorpicker";
        }
    }
    public class Form : TitledComponent, IComponentsHolder 
    {
        /// <summary>
        /// Defaults: type "form", no colon after labels, and a single column. Callers that want a
        /// multi-column layout must set ColCount after construction.
        /// </summary>
        public Form()
        {
            this.Type = "form";
            ShowColonAfterLabel = false;
            ColCount = 1;
        }
        [JsonProperty(PropertyName="showColonAfterLabel")]
        public object ShowColonAfterLabel {
            get
            {
                return TryGetValue<object>("showColonAfterLabel");
            }
            set
            {
                this["showColonAfterLabel"] = value;
            }
        }
        [JsonProperty(PropertyName = "labelLocation")]
        public string LabelLocation
        {
            get
            {
                return TryGetValue<string>("labelLocation");
            }
            set
            {
                this["labelLocation"] = value;
            }
        }

        [JsonProperty(PropertyName = "colCount")]
        public int ColCount
        {
            get
            {
                return TryGetValue<int>("colCount");
            }
            set
            {
                this["colCount"] = value;
            }
        }
        [JsonProperty(PropertyName = "items")]
        public List<Component> Items
        {
            get
            {
                return TryGetValue<List<Component>>("items");
            }
            set
            {
                this["items"] = value;
            }
        }
        /// <summary>
        /// Returns the stored list itself, so adding to it changes the form's items.
        /// </summary>
        public List<Component> Components { get { return Items;  } }
    }
    public class GroupItem : TitledComponent, IComponentsHolder
    {
        public GroupItem()
        {
            // Groups and tabbed containers mark themselves with "itemType" instead of the "type"
            // key that other components set.
            this["itemType"] = "group";
        }

        /// <summary>
        /// These two are ordinary auto-properties, not entries in the key/value store, unlike the
        /// members that follow.
        /// </summary>
        public bool IsCollapsible { get;  set; }
        public bool IsCollapsed { get; set; }
        [JsonProperty(PropertyName = "caption")]
        public string Caption
        {
            get
            {
                return TryGetValue<string>("caption");
            }
            set
            {
                this["caption"] = value;
            }
        }
        [JsonProperty(PropertyName = "colCount")]
        public int ColCount
        {
            get
            {
                return TryGetValue<int>("colCount");
            }
            set
            {
                this["colCount"] = value;
            }
        }
        /// <summary>
        /// Column counts per screen size, keyed by a screen name string.
        /// </summary>
        [JsonProperty(PropertyName = "colCountByScreen")]
        public Dictionary<string, int> ColCountByScreen
        {
            get
            {
                return TryGetValue<Dictionary<string, int>>("colCountByScreen");
            }
            set
            {
                this["colCountByScreen"] = value;
            }
        }
        [JsonProperty(PropertyName = "items")]
        public List<Component> Items
        {
            get
            {
                return TryGetValue<List<Component>>("items");
            }
            set
            {
                this["items"] = value;
            }
        }
        public List<Component> Components { get { return Items; } }
    }
    public class TabbedItem : Component, IComponentsHolder
    {
        public TabbedItem()
        {
            this["itemType"] = "tabbed";
        }
        [JsonProperty(PropertyName = "tabs")]
        public List<Tab> Tabs
        {
            get
            {
                return TryGetValue<List<Tab>>("tabs");
            }
            set
            {
                this["tabs"] = value;
            }
        }
        /// <summary>
        /// Copies Tabs into a new list typed as components; if Tabs is null, the List constructor
        /// throws.
        /// </summary>
        public List<Component> Components { get { return new List<Component>(Tabs); } }
    }
    public class Tab : TitledComponent, IComponentsHolder
    {
        /// <summary>
        /// A tab holds only group items, so any content inside a tab must be wrapped in a
        /// GroupItem.
        /// </summary>
        [JsonProperty(PropertyName = "items")]
        public List<GroupItem> Items
        {
            get
            {
                return TryGetValue<List<GroupItem>>("items");
            }
            set
            {
                this["items"] = value;
            }
        }
        [JsonProperty(PropertyName = "icon")]
        public string Icon
        {
            get
            {
                return TryGetValue<string>("icon");
            }
            set
            {
                this["icon"] = value;
            }
        }
        /// <summary>
        /// Builds a new list each call, so changes to it leave Items untouched; a null Items makes
        /// the List constructor throw.
        /// </summary>
        public List<Component> Components { get { return new List<Component>(Items); } }
    }
}
