/*
 * Lets dashboard template selectors fetch themed resources on demand. Each selector builds a
 * resource provider tied to an element. The provider returns the selector's own property value
 * when it is set. Otherwise it looks the resource up in the element's theme and writes any hit
 * back through a setter, so later calls skip the lookup.
 */
using System;
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Resources;
using DevExpress.Xpf.Utils.Themes;
using DevExpress.Internal;
using DevExpress.Xpf.Editors.Helpers;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardDataTemplateSelector<TKey, T> : DataTemplateSelector where TKey : ThemeKeyExtensionBase<T> {
		/// <summary>
		/// A new provider is built on every call, so the only thing that persists between
		/// selections is what the setter writes into the selector.
		/// </summary>
		protected DashboardResourceProvider<TKey, T> GetResourceProvider(FrameworkElement element) {
			return new DashboardResourceProvider<TKey, T>() {
				FrameworkElement = element
			};
		}
	}
	public class DashboardResourceProvider<TKey, T> where TKey : ThemeKeyExtensionBase<T> {
		/// <summary>
		/// Held weakly so the provider does not keep the element alive; once the element is
		/// collected, the getter yields null and GetResource returns null.
		/// </summary>
		WeakReference frameworkElement;
		internal FrameworkElement FrameworkElement {
			get {
				return frameworkElement.Target as FrameworkElement;
			}
			set {
				frameworkElement = new WeakReference(value);
			}
		}
		string ThemeName { get { return ThemeHelper.GetEditorThemeName(FrameworkElement); } }
		/// <summary>
		/// The value held in the selector's property when it has one; otherwise the themed resource
		/// found from the element for the key, which is then stored through the setter.
		/// </summary>
		public TResource GetResource<TResource>(T key, Func<TResource> getter, Action<TResource> setter) where TResource : class {
			TResource value = getter();
			if(value != null)
				return value;
			FrameworkElement element = FrameworkElement;
			if(element == null)
				return null;
			// A fresh key is built for each lookup and carries both the requested key and the
			// element's editor theme name, so the same key can resolve to different resources
			// under different themes.
			TKey resourceKey = Activator.CreateInstance<TKey>();
			resourceKey.ResourceKey = key;
			resourceKey.ThemeName = ThemeName;
			value = element.TryFindResource(resourceKey) as TResource;
			// A miss is not stored, so the next call repeats the lookup.
			if(value != null)
				setter(value);
			return value;
		}
	}
}
