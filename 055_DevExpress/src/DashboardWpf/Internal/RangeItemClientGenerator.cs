/*
 * Behavior that fills a range control's Client from a data template after the control is
 * initialized. It subscribes to Initialized when attached and unsubscribes when detaching, so the
 * handler runs only while the behavior is attached.
 */
namespace DevExpress.DashboardWpf.Internal {
	using DevExpress.Mvvm.UI.Interactivity;
	using DevExpress.Xpf.Core.Native;
	using DevExpress.Xpf.Editors.RangeControl;
	using System.Windows;
	using DevExpress.Mvvm.UI.Native;

	public class RangeItemClientGenerator : Behavior<RangeControl> {
		public static readonly DependencyProperty RangeControlClientTemplateProperty;
		static RangeItemClientGenerator() {
			DependencyPropertyRegistrator<RangeItemClientGenerator>.New()
				.Register(x => x.RangeControlClientTemplate, out RangeControlClientTemplateProperty, default(DataTemplate));
		}
		public DataTemplate RangeControlClientTemplate {
			get { return (DataTemplate)GetValue(RangeControlClientTemplateProperty); }
			set { SetValue(RangeControlClientTemplateProperty, value); }
		}

		protected override void OnAttached() {
			base.OnAttached();
			// Waiting for Initialized lets values set in markup be applied before the Client check
			// runs.
			AssociatedObject.Initialized += AssociatedObjectInitialized;
		}

		protected override void OnDetaching() {
			AssociatedObject.Initialized -= AssociatedObjectInitialized;
			base.OnDetaching();
		}

		void AssociatedObjectInitialized(object sender, System.EventArgs e) {
			// The template is loaded through a lambda that the helper invokes as needed. A client
			// already assigned by markup or code is meant to be kept.
			AssociatedObject.SetCurrentValueIfNotSet(RangeControl.ClientProperty, () => {
				return TemplateHelper.LoadFromTemplate<IRangeControlClient>(RangeControlClientTemplate);
			});
		}
	}
}
