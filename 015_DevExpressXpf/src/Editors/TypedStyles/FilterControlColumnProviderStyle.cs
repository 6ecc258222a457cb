/*
 * Typed style and trigger wrappers for FilterControlColumnProvider, built on the Decorator style
 * classes. In the style, each of the five provider properties appears twice. A typed accessor
 * passes a literal value through GetValue/SetValue, and a _Source accessor passes a
 * MarkupExtension through GetSource_/SetSource for the same dependency property. The trigger
 * extension repeats only the five typed accessors. Neither class holds fields of its own; every
 * read and write goes through the base class, keyed by the provider's static dependency-property
 * fields.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// Retargets the Decorator typed style to FilterControlColumnProvider; every getter below also
	/// passes typeof(FilterControlColumnProvider) to GetValue, so both places name the same type.
	/// </summary>
	public class FilterControlColumnProviderStyle : DecoratorStyle {
		protected override Type GetTargetType() {
			return typeof(FilterControlColumnProvider);
		}
		/// <summary>
		/// Typed as the Filtering namespace's PropertyInfoCollection and stored under
		/// AdditionalPropertiesProperty. Like every member in this file it carries only the
		/// description attribute, with no Category.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "AdditionalProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection AdditionalProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection>(FilterControlColumnProvider.AdditionalPropertiesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		/// <summary>
		/// The _Source twin writes the same AdditionalPropertiesProperty through SetSource, so a
		/// binding or resource reference can supply the collection instead of a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "AdditionalProperties")]
		public MarkupExtension AdditionalProperties_Source {
			get { return GetSource_(FilterControlColumnProvider.AdditionalPropertiesProperty); }
			set { SetSource(FilterControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		/// <summary>
		/// PropertyNameCollection, a different collection type from AdditionalProperties; the
		/// wrapper forwards it to HiddenPropertiesProperty without looking at its entries.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "HiddenProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyNameCollection HiddenProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyNameCollection>(FilterControlColumnProvider.HiddenPropertiesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "HiddenProperties")]
		public MarkupExtension HiddenProperties_Source {
			get { return GetSource_(FilterControlColumnProvider.HiddenPropertiesProperty); }
			set { SetSource(FilterControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		/// <summary>
		/// Holds a System.Type value rather than an instance of that type; GetValue&lt;Type&gt;
		/// reads it back from ItemsSourceTypeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "ItemsSourceType")]
		public Type ItemsSourceType {
			get { return GetValue<Type>(FilterControlColumnProvider.ItemsSourceTypeProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "ItemsSourceType")]
		public MarkupExtension ItemsSourceType_Source {
			get { return GetSource_(FilterControlColumnProvider.ItemsSourceTypeProperty); }
			set { SetSource(FilterControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		/// <summary>
		/// Typed as the IFilteredComponent interface, so any implementer can be assigned; the
		/// _Source pair below lets a MarkupExtension supply it instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "SourceControl")]
		public DevExpress.Xpf.Editors.Filtering.IFilteredComponent SourceControl {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.IFilteredComponent>(FilterControlColumnProvider.SourceControlProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.SourceControlProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "SourceControl")]
		public MarkupExtension SourceControl_Source {
			get { return GetSource_(FilterControlColumnProvider.SourceControlProperty); }
			set { SetSource(FilterControlColumnProvider.SourceControlProperty, value); }
		}
		/// <summary>
		/// Plain bool forwarded to UpperCasePropertyNamesProperty; this wrapper changes no casing
		/// itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "UpperCasePropertyNames")]
		public bool UpperCasePropertyNames {
			get { return GetValue<bool>(FilterControlColumnProvider.UpperCasePropertyNamesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "UpperCasePropertyNames")]
		public MarkupExtension UpperCasePropertyNames_Source {
			get { return GetSource_(FilterControlColumnProvider.UpperCasePropertyNamesProperty); }
			set { SetSource(FilterControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart: the same five typed accessors against the same dependency properties,
	/// with no _Source pairs and no GetTargetType override.
	/// </summary>
	public class FilterControlColumnProviderTriggerExtension : DecoratorTriggerExtension {
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "AdditionalProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection AdditionalProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection>(FilterControlColumnProvider.AdditionalPropertiesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "HiddenProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyNameCollection HiddenProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyNameCollection>(FilterControlColumnProvider.HiddenPropertiesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "ItemsSourceType")]
		public Type ItemsSourceType {
			get { return GetValue<Type>(FilterControlColumnProvider.ItemsSourceTypeProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "SourceControl")]
		public DevExpress.Xpf.Editors.Filtering.IFilteredComponent SourceControl {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.IFilteredComponent>(FilterControlColumnProvider.SourceControlProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.SourceControlProperty, value); }
		}
		[DXTypedStyleDescription(typeof(FilterControlColumnProvider), "UpperCasePropertyNames")]
		public bool UpperCasePropertyNames {
			get { return GetValue<bool>(FilterControlColumnProvider.UpperCasePropertyNamesProperty, typeof(FilterControlColumnProvider)); }
			set { SetValue(FilterControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
	}
}
