/*
 * Adds EditItemContentPresenter's VerticalContentAlignment to typed styles and triggers built on
 * the ContentPresenter ones. The style names EditItemContentPresenter as its target and offers the
 * property both as a VerticalAlignment value and as a _Source MarkupExtension, both under
 * VerticalContentAlignmentProperty. The trigger offers only the value form.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Editors.Internal;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	public class EditItemContentPresenterStyle : ContentPresenterStyle {
		protected override Type GetTargetType() {
			return typeof(EditItemContentPresenter);
		}
		[DXTypedStyleDescription(typeof(EditItemContentPresenter), "VerticalContentAlignment")]
		public VerticalAlignment VerticalContentAlignment { get { return GetValue<VerticalAlignment>(EditItemContentPresenter.VerticalContentAlignmentProperty, typeof(EditItemContentPresenter)); } set { SetValue(EditItemContentPresenter.VerticalContentAlignmentProperty, value); } }
		/// <summary>
		/// Addresses the same dependency property as VerticalContentAlignment but takes a
		/// MarkupExtension, for values supplied by markup rather than a constant.
		/// </summary>
		[DXTypedStyleDescription(typeof(EditItemContentPresenter), "VerticalContentAlignment")]
		public MarkupExtension VerticalContentAlignment_Source { get { return GetSource_(EditItemContentPresenter.VerticalContentAlignmentProperty); } set { SetSource(EditItemContentPresenter.VerticalContentAlignmentProperty, value); } }
	}
	public class EditItemContentPresenterTriggerExtension : ContentPresenterTriggerExtension {
		[DXTypedStyleDescription(typeof(EditItemContentPresenter), "VerticalContentAlignment")]
		public VerticalAlignment VerticalContentAlignment { get { return GetValue<VerticalAlignment>(EditItemContentPresenter.VerticalContentAlignmentProperty, typeof(EditItemContentPresenter)); } set { SetValue(EditItemContentPresenter.VerticalContentAlignmentProperty, value); } }
	}
}
