/*
 * Retargets the ContentPresenter typed style at ContentHostPresenterBase with no added properties,
 * giving ContentHostPresenterStyle a base to extend.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostPresenterBaseStyle : ContentPresenterStyle {
		protected override Type GetTargetType() {
			return typeof(ContentHostPresenterBase);
		}
	}
}
