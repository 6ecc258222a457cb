/*
 * Typed-style wrappers for the rich edit canvas elements. A base style targets RichEditElement,
 * and a derived style narrows the target to RichEditComment and adds two of its properties; each
 * style has a matching trigger extension. Each typed property forwards to the base class's
 * GetValue or SetValue with a RichEditComment dependency property. Each _Source twin forwards a
 * MarkupExtension for the same property through GetSource_ or SetSource.
 */
namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System;
    using System.ComponentModel;
    using System.Windows.Media;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Base typed style for RichEditElement. Its only member is the target-type override, so
	/// everything else comes from ContentControlStyle.
	/// </summary>
	public class RichEditElementStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(RichEditElement);
		}
	}

	/// <summary>
	/// Declares no members; RichEditCommentTriggerExtension below extends it.
	/// </summary>
	public class RichEditElementTriggerExtension : ContentControlTriggerExtension {
	}
	public class RichEditCommentStyle : RichEditElementStyle {
		/// <summary>
		/// Replaces the RichEditElement target inherited from RichEditElementStyle, so this style
		/// reports RichEditComment while keeping the base style's members.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(RichEditComment);
		}

		/// <summary>
		/// Browsable(false) hides it from property grids and EditorBrowsable(Never) hides it from
		/// IntelliSense. The getter passes RichEditComment as the owner type along with the
		/// property key.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(RichEditComment), "MoreButtonVisibility")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Visibility MoreButtonVisibility {
			get { return GetValue<Visibility>(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty, typeof(RichEditComment)); }
			set { SetValue(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty, value); }
		}

		/// <summary>
		/// Uses the same MoreButtonVisibilityProperty key as the typed member above, so a plain
		/// value and a markup extension address one setting.
		/// </summary>
		[DXTypedStyleDescription(typeof(RichEditComment), "MoreButtonVisibility")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension MoreButtonVisibility_Source {
			get { return GetSource_(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty); }
			set { SetSource(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty, value); }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(RichEditComment), "RootRenderTransform")]
		public Transform RootRenderTransform {
			get { return GetValue<Transform>(Controls.Internal.RichEditComment.RootRenderTransformProperty, typeof(RichEditComment)); }
			set { SetValue(Controls.Internal.RichEditComment.RootRenderTransformProperty, value); }
		}

		[DXTypedStyleDescription(typeof(RichEditComment), "RootRenderTransform")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public MarkupExtension RootRenderTransform_Source {
			get { return GetSource_(Controls.Internal.RichEditComment.RootRenderTransformProperty); }
			set { SetSource(Controls.Internal.RichEditComment.RootRenderTransformProperty, value); }
		}
	}
	/// <summary>
	/// Mirrors the style's two RichEditComment properties but declares no _Source counterparts for
	/// them.
	/// </summary>
	public class RichEditCommentTriggerExtension : RichEditElementTriggerExtension {

		[DXTypedStyleDescription(typeof(RichEditComment), "MoreButtonVisibility")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public Visibility MoreButtonVisibility {
			get { return GetValue<Visibility>(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty, typeof(RichEditComment)); }
			set { SetValue(Controls.Internal.RichEditComment.MoreButtonVisibilityProperty, value); }
		}


		[DXTypedStyleDescription(typeof(RichEditComment), "RootRenderTransform")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public Transform RootRenderTransform {
			get { return GetValue<Transform>(Controls.Internal.RichEditComment.RootRenderTransformProperty, typeof(RichEditComment)); }
			set { SetValue(Controls.Internal.RichEditComment.RootRenderTransformProperty, value); }
		}
	}
}
