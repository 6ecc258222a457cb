/*
 * Gives XAML triggers typed access to CaptionControl dependency properties. Each member wraps one
 * CaptionControl dependency property: the getter reads it through GetValue<T> with CaptionControl
 * as the owner type, and the setter writes it through SetValue; both methods come from
 * AppearanceControlTriggerExtension. TabCaptionControlTriggerExtension derives from this class and
 * adds image-related members.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Docking;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using System.Windows.Media;
	/// <summary>
	/// Unlike the style classes here, this trigger extension has no GetTargetType override and
	/// declares no _Source companions, so its own members take only plain typed values.
	/// </summary>
	public class CaptionControlTriggerExtension : AppearanceControlTriggerExtension {
		/// <summary>
		/// The description attribute names the owner type and a property name that matches the C#
		/// property name. When renaming, keep the attribute, the property and the dependency
		/// property passed to GetValue and SetValue in step.
		/// </summary>
		[DXTypedStyleDescription(typeof(CaptionControl), "AlternateForeground")]
		public System.Windows.Media.Brush AlternateForeground { get { return this.GetValue<System.Windows.Media.Brush>(CaptionControl.AlternateForegroundProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.AlternateForegroundProperty, value); } }
		[DXTypedStyleDescription(typeof(CaptionControl), "Appearance")]
		public DevExpress.Xpf.Docking.AppearanceObject Appearance { get { return this.GetValue<DevExpress.Xpf.Docking.AppearanceObject>(CaptionControl.AppearanceProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.AppearanceProperty, value); } }
		[DXTypedStyleDescription(typeof(CaptionControl), "CaptionText")]
		public string CaptionText { get { return this.GetValue<string>(CaptionControl.CaptionTextProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.CaptionTextProperty, value); } }
		[DXTypedStyleDescription(typeof(CaptionControl), "Target")]
		public System.Windows.UIElement Target { get { return this.GetValue<System.Windows.UIElement>(CaptionControl.TargetProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.TargetProperty, value); } }
		[DXTypedStyleDescription(typeof(CaptionControl), "TextWrapping")]
		public System.Windows.TextWrapping TextWrapping { get { return this.GetValue<System.Windows.TextWrapping>(CaptionControl.TextWrappingProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.TextWrappingProperty, value); } }
		[DXTypedStyleDescription(typeof(CaptionControl), "ActualAppearance")]
		public DevExpress.Xpf.Docking.AppearanceObject ActualAppearance { get { return this.GetValue<DevExpress.Xpf.Docking.AppearanceObject>(CaptionControl.ActualAppearanceProperty, typeof(CaptionControl)); } set { SetValue(CaptionControl.ActualAppearanceProperty, value); } }
	}
}
