/*
 * Lets a style or a trigger set the bool BarNameScope.IsScopeOwner property through a typed
 * member; only the style also accepts it as a markup extension through IsScopeOwner_Source.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarNameScopeStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(BarNameScope), "IsScopeOwner")]
		public bool IsScopeOwner {
			// The type passed with the key is BarNameScope, the class that declares the property,
			// not the type of the element being styled.
			get { return GetValue<bool>(BarNameScope.IsScopeOwnerProperty, typeof(BarNameScope)); }
			set { SetValue(BarNameScope.IsScopeOwnerProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BarNameScope), "IsScopeOwner")]
		public MarkupExtension IsScopeOwner_Source {
			get { return GetSource_(BarNameScope.IsScopeOwnerProperty); }
			set { SetSource(BarNameScope.IsScopeOwnerProperty, value); }
		}
	}

	public class BarNameScopeTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(BarNameScope), "IsScopeOwner")]
		public bool IsScopeOwner {
			get { return GetValue<bool>(BarNameScope.IsScopeOwnerProperty, typeof(BarNameScope)); }
			set { SetValue(BarNameScope.IsScopeOwnerProperty, value); }
		}
	}
}
