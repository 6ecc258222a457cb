/*
 * Defines a typed style for DocumentPageView covering the page number and the two stretch
 * settings. Each setting is a value property that calls GetValue<T> with the DocumentPageView
 * dependency property and owner type, and SetValue on write. Each is paired with a _Source
 * property that stores or returns a MarkupExtension for that same dependency property through
 * SetSource and GetSource_.
 */
using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Derives from System.Windows.TypedStyles.FrameworkElementStyle, the same base TickBarStyle
	/// uses, because DocumentPageView is a FrameworkElement and not a Control.
	/// </summary>
	public class DocumentPageViewStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override System.Type GetTargetType() {
			// Returns the Primitives DocumentPageView type, which is also the owner type passed to
			// every GetValue call in this class.
			return typeof(System.Windows.Controls.Primitives.DocumentPageView);
		}
		///<summary>
		///Gets or sets the page number of the current page displayed. 
		///</summary>
		[Description("Gets or sets the page number of the current page displayed. ")]
		public int PageNumber { get { return GetValue<int>(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty, value); } }
		/// <summary>
		/// Source form of PageNumber. The int value form above can hold only a literal page number
		/// such as 0, while this member lets a binding or another extension supply
		/// PageNumberProperty.
		/// </summary>
		[Description("Gets or sets the page number of the current page displayed. ")]
		public MarkupExtension PageNumber_Source { get { return GetSource_(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty); } set { SetSource(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty, value); } }
		///<summary>
		///Gets or sets a <see cref="System.Windows.Media.Stretch"/>  enumeration that specifies how content should be stretched to fill the display page. 
		///</summary>
		[Description("Gets or sets a \"System.Windows.Media.Stretch\"  enumeration that specifies how content should be stretched to fill the display page. ")]
		public System.Windows.Media.Stretch Stretch { get { return GetValue<System.Windows.Media.Stretch>(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty, value); } }
		/// <summary>
		/// Source form of Stretch, keyed by StretchProperty. It carries an extension where the
		/// value form carries a literal Stretch such as Uniform or Fill.
		/// </summary>
		[Description("Gets or sets a \"System.Windows.Media.Stretch\"  enumeration that specifies how content should be stretched to fill the display page. ")]
		public MarkupExtension Stretch_Source { get { return GetSource_(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty); } set { SetSource(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty, value); } }
		///<summary>
		///Gets or sets a <see cref="System.Windows.Controls.StretchDirection"/>  enumeration that specifies in what scaling directions <see cref="System.Windows.Controls.Primitives.DocumentPageView.Stretch"/>  should be applied. 
		///</summary>
		[Description("Gets or sets a \"System.Windows.Controls.StretchDirection\"  enumeration that specifies in what scaling directions \"System.Windows.Controls.Primitives.DocumentPageView.Stretch\"  should be applied. ")]
		public System.Windows.Controls.StretchDirection StretchDirection { get { return GetValue<System.Windows.Controls.StretchDirection>(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty, value); } }
		/// <summary>
		/// Source form of StretchDirection. StretchDirection limits how Stretch scales, so the two
		/// are usually set together: for example, Stretch Uniform with StretchDirection DownOnly
		/// shrinks a large page to fit but never enlarges a small one.
		/// </summary>
		[Description("Gets or sets a \"System.Windows.Controls.StretchDirection\"  enumeration that specifies in what scaling directions \"System.Windows.Controls.Primitives.DocumentPageView.Stretch\"  should be applied. ")]
		public MarkupExtension StretchDirection_Source { get { return GetSource_(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty); } set { SetSource(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty, value); } }
	}
}
