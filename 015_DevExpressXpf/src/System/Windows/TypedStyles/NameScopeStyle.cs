/*
 * Typed style and trigger-condition pair for the attached NameScope.NameScope property, derived
 * directly from the typed-style bases instead of from an element style. Both expose the value as
 * an INameScope through GetValue and SetValue. The style also accepts a MarkupExtension for the
 * same property through its _Source member.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.TypedStyles;

namespace System.Windows.TypedStyles {
	public class NameScopeStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		/// <summary>
		/// In this class the typeof(NameScope) argument resolves to the System.Windows.NameScope
		/// type, which owns the attached property, not to the property of the same name.
		/// </summary>
		[Description("Gets or sets dynamically attached \"System.Windows.NameScope\"  instances. ")]
		public System.Windows.Markup.INameScope NameScope { get { return GetValue<System.Windows.Markup.INameScope>(System.Windows.NameScope.NameScopeProperty, typeof(NameScope)); } set { SetValue(System.Windows.NameScope.NameScopeProperty, value); } }
		[Description("Gets or sets dynamically attached \"System.Windows.NameScope\"  instances. ")]
		public System.Windows.Markup.MarkupExtension NameScope_Source { get { return GetSource_(System.Windows.NameScope.NameScopeProperty); } set { SetSource(System.Windows.NameScope.NameScopeProperty, value); } }
		
	}
	public class NameScopeTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		[Description("Gets or sets dynamically attached \"System.Windows.NameScope\"  instances. ")]
		public System.Windows.Markup.INameScope NameScope { get { return GetValue<System.Windows.Markup.INameScope>(System.Windows.NameScope.NameScopeProperty, typeof(NameScope)); } set { SetValue(System.Windows.NameScope.NameScopeProperty, value); } }
	}
}
