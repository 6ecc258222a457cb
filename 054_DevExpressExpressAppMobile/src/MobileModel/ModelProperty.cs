/*
 * Defines plain Json.NET data classes for the mobile model: property and parameter descriptors,
 * navigation, platform and device settings, and request headers. Unlike the component classes,
 * these keep values in ordinary auto-properties, so an unassigned reference stays null and is
 * written according to the serializer's null handling. ModelProperty and its subclass Parameter
 * each have an Add method that creates its list on first use and skips duplicates, so callers can
 * add names repeatedly without checking. Platform nests a Device, and Navigation owns a list of
 * Command items.
 */
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Security;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;
namespace DevExpress.ExpressApp.Mobile.MobileModel
{
    public class ModelProperty : CalculatedField
    {
        [JsonProperty(PropertyName = "type")]
        public string Type { get; set; }
        /// <summary>
        /// DefaultValueHandling.Include keeps "defaultValue" in the output even when it equals its
        /// type's default, overriding a serializer-wide setting that would drop default values.
        /// </summary>
        [JsonProperty(PropertyName = "defaultValue", DefaultValueHandling = DefaultValueHandling.Include)]
        public object DefaultValue { get; set; }
        [JsonProperty(PropertyName = "isArray")]
        public bool IsArray { get; set; }
        [JsonProperty(PropertyName = "observables")]
        public List<string> Observables { get; set; }
        /// <summary>
        /// Creates the list lazily, then adds only names not already present, using a linear
        /// Contains. For example, AddObservable("a") twice followed by AddObservable("b") leaves
        /// ["a", "b"], and a null argument is stored at most once.
        /// </summary>
        public void AddObservable(string property)
        {
            if (Observables == null)
            {
                Observables = new List<string>();
            }
            if (!Observables.Contains(property))
            {
                Observables.Add(property);
            }
        }
        [JsonProperty(PropertyName = "persistent")]
        public bool Persistent { get; set; }
        [JsonProperty(PropertyName = "isCalculatedDefaultValue")]
        public bool IsCalculatedDefaultValue { get; set; }
    }
    public class Navigation
    {
        /// <summary>
        /// Only Items is created up front, so commands can be added at once; the string properties
        /// stay null until set.
        /// </summary>
        public Navigation()
        {
            Items = new List<Command>();
        }
        [JsonProperty(PropertyName = "defaultView")]
        public string DefaultView { get; set; }
        [JsonProperty(PropertyName = "title")]
        public string Title { get; set; }
        [JsonProperty(PropertyName = "items")]
        public List<Command> Items { get; set; }
        [JsonProperty(PropertyName = "customSplitNavigation")]
        public bool CustomSplitNavigation { get; set; }
    }
    public class Parameter : ModelProperty
    {
        public Parameter()
        {
        }
        [JsonProperty(PropertyName = "expand")]
        public List<string> Expand { get; set; }
        [JsonProperty(PropertyName = "shared")]
        public object Shared { get; set; }
        [JsonProperty(PropertyName = "refreshOnViewShown")]
        public string RefreshOnViewShown { get; set; }
        /// <summary>
        /// Same lazy, duplicate-free pattern as AddObservable, but on Expand: calling it with "x"
        /// twice leaves a single "x".
        /// </summary>
        public void AddExpand(string property)
        {
            if (Expand == null)
            {
                Expand = new List<string>();
            }
            if (!Expand.Contains(property))
            {
                Expand.Add(property);
            }
        }
    }
	public class SharedConfig {
		[JsonProperty(PropertyName = "editable")]
		public bool Editable { get; set; }
	}
    public class Platform
    {
        [JsonProperty(PropertyName = "name")]
        public string Name { get; set; }
        [JsonProperty(PropertyName = "layout")]
        public string Layout { get; set; }
        [JsonProperty(PropertyName = "options")]
        public Device Options { get; set; }
        [JsonProperty(PropertyName = "defaultView")]
        public string DefaultView { get; set; }
        [JsonProperty(PropertyName = "defaultCommandContainer")]
        public string DefaultCommandContainer { get; set; }
        [JsonProperty(PropertyName = "defaultCommandLocation")]
        public string DefaultCommandLocation { get; set; }
    }
    public class Device
    {
        [JsonProperty(PropertyName = "deviceType")]
        public string DeviceType { get; set; }
        [JsonProperty(PropertyName = "platform")]
        public string Platform { get; set; }
        [JsonProperty(PropertyName = "version")]
        public List<int> Version { get; set; }
    }
    public class RequestHeader
    {
        [JsonProperty(PropertyName = "name")]
        public string Name { get; set; }
        [JsonProperty(PropertyName = "value")]
        public string Value { get; set; }
    }
}
