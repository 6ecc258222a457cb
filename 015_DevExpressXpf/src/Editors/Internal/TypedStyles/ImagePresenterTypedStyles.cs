/*
 * Points a control style at ImagePresenter through GetTargetType; the paired trigger adds no
 * members of its own.
 */
using System;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	public class ImagePresenterStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(ImagePresenter);
		}
	}
	public class ImagePresenterTriggerExtension : ControlTriggerExtension {
	}
}
