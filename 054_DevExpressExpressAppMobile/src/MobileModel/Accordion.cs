/*
 * Describes an accordion component for the mobile model. Each setting is kept in the base
 * component's keyed storage under its JSON name. Its child components are its panels.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Mobile.Services;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class Accordion : Component, IComponentsHolder {
		public Accordion() {
			Type = "accordion";
		}

		[JsonProperty(PropertyName = "panels")]
		public List<Panel> Panels {
			get {
				return TryGetValue<List<Panel>>("panels");
			}
			set {
				this["panels"] = value;
			}
		}
		[JsonProperty(PropertyName = "multiple")]
		public bool Multiple {
			get {
				return TryGetValue<bool>("multiple");
			}
			set {
				this["multiple"] = value;
			}
		}
		[JsonProperty(PropertyName = "collapsible")]
		public bool Collapsible {
			get {
				return TryGetValue<bool>("collapsible");
			}
			set {
				this["collapsible"] = value;
			}
		}
		[JsonProperty(PropertyName = "onInitialized")]
		public object OnInitialized {
			get {
				return TryGetValue<object>("onInitialized");
			}
			set {
				this["onInitialized"] = value;
			}
		}
		/// <summary>
		/// Copies Panels into a new Component list on every call, so adding to the result does not
		/// change Panels. The List constructor throws if Panels is null.
		/// </summary>
		public List<Component> Components {
			get {
				return new List<Component>(Panels);
			}
		}
	}
}
