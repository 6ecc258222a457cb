/*
 * Extension methods that set a value or a binding only when the property is not already set. The
 * factory delegate runs only in that case, so nothing is created for properties that already have
 * a value.
 */
using System;
using System.Windows;
using System.Windows.Data;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.DashboardWpf.Internal {
	public static class PropertyExtension {
		public static void SetCurrentValueIfNotSet(this DependencyObject o, DependencyProperty property, Func<object> getValue) {
			// SetCurrentValue changes the effective value without replacing the property's value
			// source.
			if(!o.IsPropertySet(property))
				o.SetCurrentValue(property, getValue.Invoke());
		}
		public static void SetBindingIfNotSet(this FrameworkElement frameworkElement, DependencyProperty property, Func<Binding> getBinding) {
			if(!frameworkElement.IsPropertySet(property))
				frameworkElement.SetBinding(property, getBinding.Invoke());
		}
	}
}
