/*
 * Adds the settings of PopupBorderControl to the content-control typed style: six content size
 * values, the DropOpposite and IsLeft flags, and a Popup reference. Every setting is a pair of
 * members that share one dependency property of PopupBorderControl. The typed member forwards to
 * GetValue and SetValue with PopupBorderControl as the owner type. The _Source member forwards to
 * GetSource_ and SetSource so that a markup extension can supply the value.
 * BarPopupBorderControlStyle and RadialMenuPopupBorderControlStyle derive from this class,
 * override only GetTargetType, and so inherit all of these settings.
 */
using System;
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace DevExpress.Xpf.Core.TypedStyles {
	public class PopupBorderControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		/// <summary>
		/// Returns PopupBorderControl; subclasses replace this to retarget the same inherited
		/// settings at their own border control type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Core.PopupBorderControl); }
		/// <summary>
		/// The attribute names the owner type and the property by string, so renaming this C#
		/// property does not change the described name; the string and the dependency property
		/// field have to be kept in step by hand.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentHeight")]
		public double ContentHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty, value); } }
		/// <summary>
		/// Shares ContentHeightProperty with ContentHeight above: the typed member carries a
		/// double, and this one carries a markup extension for the same property.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentHeight")]
		public System.Windows.Markup.MarkupExtension ContentHeight_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentHeightProperty, value); } }
		/// <summary>
		/// ContentMaxHeight, ContentMaxWidth, ContentMinHeight, ContentMinWidth and ContentWidth
		/// follow the same pair pattern, each keyed by its own PopupBorderControl dependency
		/// property. This class sets no bounds and does not compare a minimum against a maximum,
		/// and a value such as double.NaN or infinity is passed on as given.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxHeight")]
		public double ContentMaxHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxHeight")]
		public System.Windows.Markup.MarkupExtension ContentMaxHeight_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxWidth")]
		public double ContentMaxWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMaxWidth")]
		public System.Windows.Markup.MarkupExtension ContentMaxWidth_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentMaxWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinHeight")]
		public double ContentMinHeight { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinHeight")]
		public System.Windows.Markup.MarkupExtension ContentMinHeight_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentMinHeightProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinWidth")]
		public double ContentMinWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentMinWidth")]
		public System.Windows.Markup.MarkupExtension ContentMinWidth_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentMinWidthProperty, value); } }
		/// <summary>
		/// ContentWidth pairs with ContentHeight. For example, a style can set ContentWidth to 200
		/// and ContentHeight_Source to a Binding, which is a markup extension. Each value then goes
		/// to its own dependency property of PopupBorderControl.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentWidth")]
		public double ContentWidth { get { return GetValue<double>(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "ContentWidth")]
		public System.Windows.Markup.MarkupExtension ContentWidth_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.ContentWidthProperty, value); } }
		/// <summary>
		/// A bool setting keyed by DropOppositeProperty; the getter reads it through
		/// GetValue&lt;bool&gt;, so the result is a plain bool with no null state.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "DropOpposite")]
		public bool DropOpposite { get { return GetValue<bool>(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "DropOpposite")]
		public System.Windows.Markup.MarkupExtension DropOpposite_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.DropOppositeProperty, value); } }
		/// <summary>
		/// IsLeft is another bool pair with the same layout as DropOpposite, keyed by
		/// IsLeftProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "IsLeft")]
		public bool IsLeft { get { return GetValue<bool>(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "IsLeft")]
		public System.Windows.Markup.MarkupExtension IsLeft_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.IsLeftProperty, value); } }
		/// <summary>
		/// Typed as the WPF Popup primitive, so this setting holds a Popup instance rather than a
		/// size or a flag, keyed by PopupProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "Popup")]
		public System.Windows.Controls.Primitives.Popup Popup { get { return GetValue<System.Windows.Controls.Primitives.Popup>(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty, typeof(DevExpress.Xpf.Core.PopupBorderControl)); } set { SetValue(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty, value); } }
		/// <summary>
		/// Lets a markup extension supply the Popup instance through GetSource_ and SetSource, on
		/// the same PopupProperty as the typed member above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.PopupBorderControl), "Popup")]
		public System.Windows.Markup.MarkupExtension Popup_Source { get { return GetSource_(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty); } set { SetSource(DevExpress.Xpf.Core.PopupBorderControl.PopupProperty, value); } }
	}
}
