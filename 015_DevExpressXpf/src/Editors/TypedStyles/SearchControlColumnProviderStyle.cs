/*
 * Typed style and trigger wrappers for SearchControlColumnProvider, mirroring the
 * FilterControlColumnProvider pair member for member but keyed by SearchControlColumnProvider's
 * dependency properties. Each style property has a typed accessor that moves a literal through
 * GetValue/SetValue. Its _Source partner moves a MarkupExtension through GetSource_/SetSource into
 * the same property. The trigger extension carries only the typed accessors. Neither class stores
 * state itself; everything goes through the base class.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// GetTargetType returns SearchControlColumnProvider, and each getter repeats that type in its
	/// GetValue call, so the two must name the same class.
	/// </summary>
	public class SearchControlColumnProviderStyle : DecoratorStyle {
		protected override Type GetTargetType() {
			return typeof(SearchControlColumnProvider);
		}
		/// <summary>
		/// Forwards a PropertyInfoCollection to
		/// SearchControlColumnProvider.AdditionalPropertiesProperty; only the description attribute
		/// is applied, no Category.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "AdditionalProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection AdditionalProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection>(SearchControlColumnProvider.AdditionalPropertiesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		/// <summary>
		/// Targets the same AdditionalPropertiesProperty as the typed accessor above, but takes a
		/// MarkupExtension through SetSource, such as a Binding to a collection held elsewhere.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "AdditionalProperties")]
		public MarkupExtension AdditionalProperties_Source {
			get { return GetSource_(SearchControlColumnProvider.AdditionalPropertiesProperty); }
			set { SetSource(SearchControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		/// <summary>
		/// Takes a PropertyNameCollection, not the PropertyInfoCollection used by
		/// AdditionalProperties; the wrapper passes it to HiddenPropertiesProperty without reading
		/// its entries.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "HiddenProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyNameCollection HiddenProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyNameCollection>(SearchControlColumnProvider.HiddenPropertiesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "HiddenProperties")]
		public MarkupExtension HiddenProperties_Source {
			get { return GetSource_(SearchControlColumnProvider.HiddenPropertiesProperty); }
			set { SetSource(SearchControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		/// <summary>
		/// Stores a System.Type object under ItemsSourceTypeProperty; GetValue&lt;Type&gt; returns
		/// that Type, not an instance of it.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "ItemsSourceType")]
		public Type ItemsSourceType {
			get { return GetValue<Type>(SearchControlColumnProvider.ItemsSourceTypeProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "ItemsSourceType")]
		public MarkupExtension ItemsSourceType_Source {
			get { return GetSource_(SearchControlColumnProvider.ItemsSourceTypeProperty); }
			set { SetSource(SearchControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		/// <summary>
		/// Interface-typed, so any IFilteredComponent implementer can be assigned; the paired
		/// _Source accessor lets a MarkupExtension supply it instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "SourceControl")]
		public DevExpress.Xpf.Editors.Filtering.IFilteredComponent SourceControl {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.IFilteredComponent>(SearchControlColumnProvider.SourceControlProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.SourceControlProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "SourceControl")]
		public MarkupExtension SourceControl_Source {
			get { return GetSource_(SearchControlColumnProvider.SourceControlProperty); }
			set { SetSource(SearchControlColumnProvider.SourceControlProperty, value); }
		}
		/// <summary>
		/// Plain bool handed to UpperCasePropertyNamesProperty; no casing is applied inside this
		/// wrapper.
		/// </summary>
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "UpperCasePropertyNames")]
		public bool UpperCasePropertyNames {
			get { return GetValue<bool>(SearchControlColumnProvider.UpperCasePropertyNamesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "UpperCasePropertyNames")]
		public MarkupExtension UpperCasePropertyNames_Source {
			get { return GetSource_(SearchControlColumnProvider.UpperCasePropertyNamesProperty); }
			set { SetSource(SearchControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
	}
	/// <summary>
	/// Trigger side of the pair: the same five typed accessors on the same dependency properties,
	/// without _Source pairs or a GetTargetType override.
	/// </summary>
	public class SearchControlColumnProviderTriggerExtension : DecoratorTriggerExtension {
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "AdditionalProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection AdditionalProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyInfoCollection>(SearchControlColumnProvider.AdditionalPropertiesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.AdditionalPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "HiddenProperties")]
		public DevExpress.Xpf.Editors.Filtering.PropertyNameCollection HiddenProperties {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.PropertyNameCollection>(SearchControlColumnProvider.HiddenPropertiesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.HiddenPropertiesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "ItemsSourceType")]
		public Type ItemsSourceType {
			get { return GetValue<Type>(SearchControlColumnProvider.ItemsSourceTypeProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.ItemsSourceTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "SourceControl")]
		public DevExpress.Xpf.Editors.Filtering.IFilteredComponent SourceControl {
			get { return GetValue<DevExpress.Xpf.Editors.Filtering.IFilteredComponent>(SearchControlColumnProvider.SourceControlProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.SourceControlProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SearchControlColumnProvider), "UpperCasePropertyNames")]
		public bool UpperCasePropertyNames {
			get { return GetValue<bool>(SearchControlColumnProvider.UpperCasePropertyNamesProperty, typeof(SearchControlColumnProvider)); }
			set { SetValue(SearchControlColumnProvider.UpperCasePropertyNamesProperty, value); }
		}
	}
}
