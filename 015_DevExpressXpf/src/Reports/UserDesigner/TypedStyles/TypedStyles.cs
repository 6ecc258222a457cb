/*
 * Typed style and trigger for ReportDesignerRichEditControl, exposing its EditValue dependency
 * property as a string. The style offers it both as a value and as a MarkupExtension source.
 */
using System;
using DevExpress.Xpf.Printing;
using System.Windows.Controls;
using System.Windows;
using System.Windows.Resources;
using System.Windows.Ink;
namespace DevExpress.Xpf.Reports.UserDesigner.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	public class ReportDesignerRichEditControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() {
			return typeof(ReportDesignerRichEditControl);
		}
		/// <summary>
		/// EditValue is read as a string through GetValue, with ReportDesignerRichEditControl as
		/// the owner type, and written through SetValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerRichEditControl),"EditValue")]
		public string EditValue {
			get { return GetValue<string>(ReportDesignerRichEditControl.EditValueProperty, typeof(ReportDesignerRichEditControl)); }
			set { SetValue(ReportDesignerRichEditControl.EditValueProperty,value); }
		}
		/// <summary>
		/// Lets a style feed EditValue from a MarkupExtension such as a binding. The getter returns
		/// the stored extension itself, not the resolved string.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerRichEditControl),"EditValue")]
		public MarkupExtension EditValue_Source {
			get { return GetSource_(ReportDesignerRichEditControl.EditValueProperty); }
			set { SetSource(ReportDesignerRichEditControl.EditValueProperty,value); }
		}
	}
	/// <summary>
	/// Trigger version that exposes only the string EditValue, compared as a plain value.
	/// </summary>
	public class ReportDesignerRichEditControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerRichEditControl),"EditValue")]
		public string EditValue {
			get { return GetValue<string>(ReportDesignerRichEditControl.EditValueProperty, typeof(ReportDesignerRichEditControl)); }
			set { SetValue(ReportDesignerRichEditControl.EditValueProperty,value); }
		}
	}

}
