/*
 * Gives TrackBarEditThumbContentControl's IsDragging property typed accessors in two places. One
 * is a style class built on the multi-content control style, which accepts either a boolean or a
 * markup extension. The other is a trigger extension, which accepts only the boolean.
 */
using DevExpress.Xpf.Editors.Primitives;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.Controls.TypedStyles {
	public class TrackBarEditThumbContentControlStyle : DevExpress.Xpf.Core.Native.TypedStyles.MultiContentControlStyle {
		/// <summary>
		/// Redirects the inherited multi-content style to the thumb content control type, whose
		/// IsDraggingProperty both members below read and write.
		/// </summary>
		protected override Type GetTargetType() { return typeof(TrackBarEditThumbContentControl); }
		[DXTypedStyleDescription(typeof(TrackBarEditThumbContentControl), "IsDragging")]
		public bool IsDragging {
			get { return GetValue<System.Boolean>(TrackBarEditThumbContentControl.IsDraggingProperty, typeof(TrackBarEditThumbContentControl)); }
			set { SetValue(TrackBarEditThumbContentControl.IsDraggingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(TrackBarEditThumbContentControl), "IsDragging")]
		public MarkupExtension IsDragging_Source {
			get { return GetSource_(TrackBarEditThumbContentControl.IsDraggingProperty); }
			set { SetSource(TrackBarEditThumbContentControl.IsDraggingProperty, value); }
		}
	}
	/// <summary>
	/// Mirrors the style's IsDragging member with no _Source counterpart, so only a literal boolean
	/// can be given here.
	/// </summary>
	public class TrackBarEditThumbContentControlTriggerExtension : DevExpress.Xpf.Core.Native.TypedStyles.MultiContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TrackBarEditThumbContentControl), "IsDragging")]
		public bool IsDragging {
			get { return GetValue<System.Boolean>(TrackBarEditThumbContentControl.IsDraggingProperty, typeof(TrackBarEditThumbContentControl)); }
			set { SetValue(TrackBarEditThumbContentControl.IsDraggingProperty, value); }
		}
	}
}
