/*
 * Wraps the BarNameScopeTreeWalker.Walker property, whose value is itself a
 * BarNameScopeTreeWalker, as a typed member of a style and of a trigger extension. The style also
 * exposes Walker_Source, so the walker can come from a markup extension.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarNameScopeTreeWalkerStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(BarNameScopeTreeWalker), "Walker")]
		public BarNameScopeTreeWalker Walker {
			get { return GetValue<BarNameScopeTreeWalker>(BarNameScopeTreeWalker.WalkerProperty, typeof(BarNameScopeTreeWalker)); }
			set { SetValue(BarNameScopeTreeWalker.WalkerProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of Walker, reading and writing through GetSource_ and SetSource on
		/// the same WalkerProperty key.
		/// </summary>
		[DXTypedStyleDescription(typeof(BarNameScopeTreeWalker), "Walker")]
		public MarkupExtension Walker_Source {
			get { return GetSource_(BarNameScopeTreeWalker.WalkerProperty); }
			set { SetSource(BarNameScopeTreeWalker.WalkerProperty, value); }
		}
	}

	public class BarNameScopeTreeWalkerTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(BarNameScopeTreeWalker), "Walker")]
		public BarNameScopeTreeWalker Walker {
			get { return GetValue<BarNameScopeTreeWalker>(BarNameScopeTreeWalker.WalkerProperty, typeof(BarNameScopeTreeWalker)); }
			set { SetValue(BarNameScopeTreeWalker.WalkerProperty, value); }
		}
	}
}
