/*
 * Extends the caption styling classes for TabCaptionControl. TabCaptionControlStyle overrides
 * GetTargetType from CaptionControlStyle and adds CaptionImage in both a typed form and a
 * MarkupExtension form. TabCaptionControlTriggerExtension inherits the
 * CaptionControlTriggerExtension members and adds CaptionImage and HasCaptionImage.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Markup;
	public class TabCaptionControlStyle : CaptionControlStyle {
		/// <summary>
		/// Returns TabCaptionControl in place of the target chosen by CaptionControlStyle, while
		/// keeping the accessors that base class declares.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(TabCaptionControl);
		}
		[DXTypedStyleDescription(typeof(TabCaptionControl), "CaptionImage")]
		public System.Windows.Media.ImageSource CaptionImage { get { return this.GetValue<System.Windows.Media.ImageSource>(TabCaptionControl.CaptionImageProperty, typeof(TabCaptionControl)); } set { SetValue(TabCaptionControl.CaptionImageProperty, value); } }
		/// <summary>
		/// CaptionImage_Source takes a MarkupExtension that yields the ImageSource, for example a
		/// resource reference, and passes it to SetSource with CaptionImageProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(TabCaptionControl), "CaptionImage")]
		public System.Windows.Markup.MarkupExtension CaptionImage_Source { get { return GetSource_(TabCaptionControl.CaptionImageProperty); } set { SetSource(TabCaptionControl.CaptionImageProperty, value); } }
	}
}
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Docking;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Media;
	public class TabCaptionControlTriggerExtension : CaptionControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TabCaptionControl), "CaptionImage")]
		public System.Windows.Media.ImageSource CaptionImage { get { return this.GetValue<System.Windows.Media.ImageSource>(TabCaptionControl.CaptionImageProperty, typeof(TabCaptionControl)); } set { SetValue(TabCaptionControl.CaptionImageProperty, value); } }
		/// <summary>
		/// HasCaptionImage appears only on the trigger side, as a bool member. The style class
		/// declares no accessor for it.
		/// </summary>
		[DXTypedStyleDescription(typeof(TabCaptionControl), "HasCaptionImage")]
		public bool HasCaptionImage { get { return this.GetValue<bool>(TabCaptionControl.HasCaptionImageProperty, typeof(TabCaptionControl)); } set { SetValue(TabCaptionControl.HasCaptionImageProperty, value); } }
	}
}
