/*
 * Exposes three string settings of VisualStateSetter to typed triggers built on
 * TypedTriggerBaseExtension: the checked, common and focused group visual states.
 */
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class VisualStateSetterTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		/// <summary>
		/// Each member forwards to GetValue and SetValue, keyed by a VisualStateSetter dependency
		/// property with VisualStateSetter as the owner type. A null or empty string is passed
		/// through as given, since this class performs no check. No _Source member is declared.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.VisualStateSetter), "CheckedGroupVisualState")]
		public string CheckedGroupVisualState { get { return GetValue<string>(DevExpress.Xpf.Bars.VisualStateSetter.CheckedGroupVisualStateProperty, typeof(DevExpress.Xpf.Bars.VisualStateSetter)); } set { SetValue(DevExpress.Xpf.Bars.VisualStateSetter.CheckedGroupVisualStateProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.VisualStateSetter), "CommonGroupVisualState")]
		public string CommonGroupVisualState { get { return GetValue<string>(DevExpress.Xpf.Bars.VisualStateSetter.CommonGroupVisualStateProperty, typeof(DevExpress.Xpf.Bars.VisualStateSetter)); } set { SetValue(DevExpress.Xpf.Bars.VisualStateSetter.CommonGroupVisualStateProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.VisualStateSetter), "FocusedGroupVisualState")]
		public string FocusedGroupVisualState { get { return GetValue<string>(DevExpress.Xpf.Bars.VisualStateSetter.FocusedGroupVisualStateProperty, typeof(DevExpress.Xpf.Bars.VisualStateSetter)); } set { SetValue(DevExpress.Xpf.Bars.VisualStateSetter.FocusedGroupVisualStateProperty, value); } }
	}
}
