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
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Trigger for DocumentPageView, offering the same three properties as the style but as literal
	/// values only.
	/// </summary>
	public class DocumentPageViewTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
		///<summary>
		///Gets or sets the page number of the current page displayed. 
		///</summary>
		[Description("Gets or sets the page number of the current page displayed. ")]
		public int PageNumber { get { return GetValue<int>(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.PageNumberProperty, value); } }
		///<summary>
		///Gets or sets a <see cref="System.Windows.Media.Stretch"/>  enumeration that specifies how content should be stretched to fill the display page. 
		///</summary>
		[Description("Gets or sets a \"System.Windows.Media.Stretch\"  enumeration that specifies how content should be stretched to fill the display page. ")]
		public System.Windows.Media.Stretch Stretch { get { return GetValue<System.Windows.Media.Stretch>(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.StretchProperty, value); } }
		///<summary>
		///Gets or sets a <see cref="System.Windows.Controls.StretchDirection"/>  enumeration that specifies in what scaling directions <see cref="System.Windows.Controls.Primitives.DocumentPageView.Stretch"/>  should be applied. 
		///</summary>
		[Description("Gets or sets a \"System.Windows.Controls.StretchDirection\"  enumeration that specifies in what scaling directions \"System.Windows.Controls.Primitives.DocumentPageView.Stretch\"  should be applied. ")]
		public System.Windows.Controls.StretchDirection StretchDirection { get { return GetValue<System.Windows.Controls.StretchDirection>(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty, typeof(System.Windows.Controls.Primitives.DocumentPageView)); } set { SetValue(System.Windows.Controls.Primitives.DocumentPageView.StretchDirectionProperty, value); } }
	}
}
