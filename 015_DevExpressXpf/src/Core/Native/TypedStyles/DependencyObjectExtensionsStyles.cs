/*
 * Exposes the DependencyObjectExtensions DataContext property as typed members of a style class
 * and a trigger class. Every getter and setter passes the dependency property field and owner type
 * on to the base class helpers.
 */
using DevExpress.Xpf.Core;

using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class DependencyObjectExtensionsStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(DependencyObjectExtensions), "DataContext")]
		public object DataContext {
			get { return GetValue<object>(DependencyObjectExtensions.DataContextProperty, typeof(DependencyObjectExtensions));  }
			set { SetValue(DependencyObjectExtensions.DataContextProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(DependencyObjectExtensions), "DataContext")]
		public System.Windows.Markup.MarkupExtension DataContext_Source {
			get { return GetSource_(DependencyObjectExtensions.DataContextProperty);  }
			set { SetSource(DependencyObjectExtensions.DataContextProperty, value);  }
		}
	}
	public class DependencyObjectExtensionsTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(DependencyObjectExtensions), "DataContext")]
		public object DataContext {
			get { return GetValue<object>(DependencyObjectExtensions.DataContextProperty, typeof(DependencyObjectExtensions));  }
			set { SetValue(DependencyObjectExtensions.DataContextProperty, value);  }
		}
	}
}
