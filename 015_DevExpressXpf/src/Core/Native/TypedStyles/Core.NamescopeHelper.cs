/*
 * Typed wrappers for NamescopeHelper's Namescope property. The style stores either a NamescopeInfo
 * value or a markup-extension source for it, and the trigger extension takes the typed value
 * alone. Neither class overrides a target type, and every accessor forwards
 * NamescopeHelper.NamescopeProperty with NamescopeHelper as the owner.
 */
using DevExpress.Utils.Design;
using DevExpress.Xpf.Core.Native;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class NamescopeHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(NamescopeHelper), "Namescope")]
		public NamescopeInfo Namescope { get { return GetValue<NamescopeInfo>(NamescopeHelper.NamescopeProperty, typeof(NamescopeHelper)); } set { SetValue(NamescopeHelper.NamescopeProperty, value); } }
		[DXTypedStyleDescription(typeof(NamescopeHelper), "Namescope")]
		public MarkupExtension Namescope_Source { get { return GetSource_(NamescopeHelper.NamescopeProperty); } set { SetSource(NamescopeHelper.NamescopeProperty, value); } }
	}
	public class NamescopeHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(NamescopeHelper), "Namescope")]
		public NamescopeInfo Namescope { get { return GetValue<NamescopeInfo>(NamescopeHelper.NamescopeProperty, typeof(NamescopeHelper)); } set { SetValue(NamescopeHelper.NamescopeProperty, value); } }
	}
}
