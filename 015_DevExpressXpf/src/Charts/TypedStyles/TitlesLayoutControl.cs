/*
 * Provides typed access to the MasterElement and Titles dependency properties of
 * TitlesLayoutControl, for a style targeting that control and for a trigger extension. Getters
 * call GetValue with the property key and owner type, and setters call SetValue with the key. The
 * style class also offers _Source members that take a MarkupExtension for the same keys, so either
 * value can be supplied by a binding instead of a literal.
 */
using System;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class TitlesLayoutControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(TitlesLayoutControl);
		}
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "MasterElement")]
		[Category("Common")]
		public FrameworkElement MasterElement {
			// MasterElement accepts any FrameworkElement. MasterElement_Source shares its key, so
			// the two members describe one setting.
			get { return GetValue<FrameworkElement>(TitlesLayoutControl.MasterElementProperty, typeof(TitlesLayoutControl)); }
			set { SetValue(TitlesLayoutControl.MasterElementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "MasterElement")]
		[Category("Common")]
		public MarkupExtension MasterElement_Source {
			get { return GetSource_(TitlesLayoutControl.MasterElementProperty); }
			set { SetSource(TitlesLayoutControl.MasterElementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "Titles")]
		[Category("Common")]
		public TitleCollection Titles {
			// Titles is typed TitleCollection, so a style that sets it assigns a whole collection
			// object through SetValue rather than adding titles one at a time.
			get { return GetValue<TitleCollection>(TitlesLayoutControl.TitlesProperty, typeof(TitlesLayoutControl)); }
			set { SetValue(TitlesLayoutControl.TitlesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "Titles")]
		[Category("Common")]
		public MarkupExtension Titles_Source {
			get { return GetSource_(TitlesLayoutControl.TitlesProperty); }
			set { SetSource(TitlesLayoutControl.TitlesProperty, value); }
		}
	}
}
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// The trigger extension repeats both wrappers with the same keys, but without _Source members
	/// or a target type override.
	/// </summary>
	public class TitlesLayoutControlTriggerExtension : ChartItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "MasterElement")]
		[Category("Common")]
		public FrameworkElement MasterElement {
			get { return GetValue<FrameworkElement>(TitlesLayoutControl.MasterElementProperty, typeof(TitlesLayoutControl)); }
			set { SetValue(TitlesLayoutControl.MasterElementProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TitlesLayoutControl), "Titles")]
		[Category("Common")]
		public TitleCollection Titles {
			get { return GetValue<TitleCollection>(TitlesLayoutControl.TitlesProperty, typeof(TitlesLayoutControl)); }
			set { SetValue(TitlesLayoutControl.TitlesProperty, value); }
		}
	}
}
