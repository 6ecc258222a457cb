/*
 * Typed style and trigger wrappers for the BorderExtensions ClipChild flag. Both classes derive
 * straight from TypedStyleBase and TypedTriggerBaseExtension and declare no GetTargetType
 * override.
 */
using DevExpress.Xpf.Core;

using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	public class BorderExtensionsStyle : TypedStyleBase {
		[DXTypedStyleDescriptionAttribute(typeof(BorderExtensions), "ClipChild")]
		public bool ClipChild {
			// The owner type is passed along with the property field, as in every getter in these
			// wrappers.
			get { return GetValue<bool>(BorderExtensions.ClipChildProperty, typeof(BorderExtensions));  }
			set { SetValue(BorderExtensions.ClipChildProperty, value);  }
		}
		[DXTypedStyleDescriptionAttribute(typeof(BorderExtensions), "ClipChild")]
		public System.Windows.Markup.MarkupExtension ClipChild_Source {
			get { return GetSource_(BorderExtensions.ClipChildProperty);  }
			set { SetSource(BorderExtensions.ClipChildProperty, value);  }
		}
	}
	/// <summary>
	/// Mirrors the style's ClipChild value member but has no _Source counterpart.
	/// </summary>
	public class BorderExtensionsTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescriptionAttribute(typeof(BorderExtensions), "ClipChild")]
		public bool ClipChild {
			get { return GetValue<bool>(BorderExtensions.ClipChildProperty, typeof(BorderExtensions));  }
			set { SetValue(BorderExtensions.ClipChildProperty, value);  }
		}
	}
}
