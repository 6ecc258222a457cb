/*
 * Gives ContentHostContentPresenter its own typed style by retargeting the ContentPresenter style;
 * it adds no properties of its own.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostContentPresenterStyle : ContentPresenterStyle {
		protected override Type GetTargetType() {
			return typeof(ContentHostContentPresenter);
		}
	}
}
