/*
 * Typed style and trigger extension for NavPaneContentPresenter, built on the DXContentPresenter
 * versions. Both add an ActualContent property that reads and writes
 * NavPaneContentPresenter.ActualContentProperty. The style also offers ActualContent_Source, which
 * takes a MarkupExtension for the same property instead of a literal value.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPaneContentPresenter
	public class NavPaneContentPresenterStyle : DXContentPresenterStyle {
		protected override System.Type GetTargetType() {
			return typeof(NavPaneContentPresenter);
		}
		[DXTypedStyleDescription(typeof(NavPaneContentPresenter), "ActualContent")]
		public object ActualContent {
			// The owner type passed to GetValue must stay NavPaneContentPresenter, matching the
			// type named in the description attribute above.
			get { return GetValue<object>(NavPaneContentPresenter.ActualContentProperty, typeof(NavPaneContentPresenter)); }
			set { SetValue(NavPaneContentPresenter.ActualContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavPaneContentPresenter), "ActualContent")]
		public MarkupExtension ActualContent_Source { get { return GetSource_(NavPaneContentPresenter.ActualContentProperty); } set { SetSource(NavPaneContentPresenter.ActualContentProperty, value); } }
	}
	public class NavPaneContentPresenterTriggerExtension : DXContentPresenterTriggerExtension {
		[DXTypedStyleDescription(typeof(NavPaneContentPresenter), "ActualContent")]
		public object ActualContent {
			get { return GetValue<object>(NavPaneContentPresenter.ActualContentProperty, typeof(NavPaneContentPresenter)); }
			set { SetValue(NavPaneContentPresenter.ActualContentProperty, value); }
		}
	}
	#endregion
}
