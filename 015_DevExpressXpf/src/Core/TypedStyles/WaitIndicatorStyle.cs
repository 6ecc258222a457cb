/*
 * Typed styles for WaitIndicator and WaitIndicatorContainer. WaitIndicatorStyle overrides
 * GetTargetType and exposes ContentPadding, DeferedVisibility and ShowShadow, each with a _Source
 * twin carrying a MarkupExtension. The trigger extension repeats those three as plain values and
 * adds ActualContent. The container pair only retargets and adds no members. Every value goes
 * through the inherited GetValue/SetValue, keyed by WaitIndicator's dependency properties.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core.Native;
using DevExpress.Utils;
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// Built on ContentControlStyle, so content-control members are inherited and are applied with
	/// WaitIndicator as the reported target.
	/// </summary>
	public class WaitIndicatorStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(WaitIndicator);
		}

		#region Properties

		#region ContentPadding

		[DXTypedStyleDescription(typeof(WaitIndicator), "ContentPadding")]
		public Thickness ContentPadding {
			// Thickness is a struct, so the getter returns a copy; changing its fields does not
			// affect the stored value unless it is set back.
			get { return GetValue<Thickness>(WaitIndicator.ContentPaddingProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.ContentPaddingProperty, value); }
		}

		[DXTypedStyleDescription(typeof(WaitIndicator), "ContentPadding")]
		public MarkupExtension ContentPadding_Source
		{
			get { return GetSource_(WaitIndicator.ContentPaddingProperty); }
			set { SetSource(WaitIndicator.ContentPaddingProperty, value); }
		}

		#endregion

		#region DeferedVisibility

		[DXTypedStyleDescription(typeof(WaitIndicator), "DeferedVisibility")]
		public bool DeferedVisibility {
			// Read as bool. The name is used exactly as the dependency property spells it,
			// DeferedVisibility.
			get { return GetValue<bool>(WaitIndicator.DeferedVisibilityProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.DeferedVisibilityProperty, value); }
		}

		[DXTypedStyleDescription(typeof(WaitIndicator), "DeferedVisibility")]
		public MarkupExtension DeferedVisibility_Source
		{
			get { return GetSource_(WaitIndicator.DeferedVisibilityProperty); }
			set { SetSource(WaitIndicator.DeferedVisibilityProperty, value); }
		}

		#endregion

		#region ShowShadow

		[DXTypedStyleDescription(typeof(WaitIndicator), "ShowShadow")]
		public bool ShowShadow {
			get { return GetValue<bool>(WaitIndicator.ShowShadowProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.ShowShadowProperty, value); }
		}

		[DXTypedStyleDescription(typeof(WaitIndicator), "ShowShadow")]
		public MarkupExtension ShowShadow_Source
		{
			get { return GetSource_(WaitIndicator.ShowShadowProperty); }
			set { SetSource(WaitIndicator.ShowShadowProperty, value); }
		}

		#endregion

		#endregion
	}
	/// <summary>
	/// Mirrors the style without _Source members. It also offers ActualContent, which
	/// WaitIndicatorStyle lacks.
	/// </summary>
	public class WaitIndicatorTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
		#region Properties

		#region ContentPadding

		[DXTypedStyleDescription(typeof(WaitIndicator), "ContentPadding")]
		public Thickness ContentPadding {
			get { return GetValue<Thickness>(WaitIndicator.ContentPaddingProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.ContentPaddingProperty, value); }
		}

		#endregion

		#region DeferedVisibility

		[DXTypedStyleDescription(typeof(WaitIndicator), "DeferedVisibility")]
		public bool DeferedVisibility {
			get { return GetValue<bool>(WaitIndicator.DeferedVisibilityProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.DeferedVisibilityProperty, value); }
		}

		#endregion

		#region ShowShadow

		[DXTypedStyleDescription(typeof(WaitIndicator), "ShowShadow")]
		public bool ShowShadow {
			get { return GetValue<bool>(WaitIndicator.ShowShadowProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.ShowShadowProperty, value); }
		}

		#endregion

		#region ActualContent

		[DXTypedStyleDescription(typeof(WaitIndicator), "ActualContent")]
		public object ActualContent {
			// Typed object and keyed on WaitIndicator.ActualContentProperty; it is available on
			// the trigger side only.
			get { return GetValue<object>(WaitIndicator.ActualContentProperty, typeof(WaitIndicator)); }
			set { SetValue(WaitIndicator.ActualContentProperty, value); }
		}

		#endregion

		#endregion
	}
	/// <summary>
	/// Retargets the ContentControlStyle members to WaitIndicatorContainer and adds no properties.
	/// </summary>
	public class WaitIndicatorContainerStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(WaitIndicatorContainer);
		}
	}
	/// <summary>
	/// Empty trigger counterpart of WaitIndicatorContainerStyle.
	/// </summary>
	public class WaitIndicatorContainerTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
	}
}
