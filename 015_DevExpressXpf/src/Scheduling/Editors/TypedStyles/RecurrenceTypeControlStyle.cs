/*
 * Typed style for RecurrenceTypeControl that exposes its RecurrenceType and RecurrenceTypes
 * dependency properties, each in two forms. The plain form reads through GetValue with the owner
 * type and writes through SetValue. The _Source form hands a MarkupExtension, such as a binding or
 * a resource reference, to SetSource for the same dependency property.
 */
namespace DevExpress.Xpf.Scheduling.Editors.TypedStyles {
	using System.Windows.Markup;
	public class RecurrenceTypeControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// The two properties below belong to RecurrenceTypeControl, so the type returned here must
		/// stay that control.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(RecurrenceTypeControl);
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl), "RecurrenceType")]
		public DevExpress.XtraScheduler.RecurrenceType RecurrenceType {
			get { return this.GetValue<DevExpress.XtraScheduler.RecurrenceType>(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypeProperty, typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl)); }
			set { SetValue(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypeProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl), "RecurrenceType")]
		public MarkupExtension RecurrenceType_Source {
			get { return GetSource_(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypeProperty); }
			set { SetSource(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypeProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl), "RecurrenceTypes")]
		public System.Collections.Generic.IEnumerable<DevExpress.XtraScheduler.RecurrenceType> RecurrenceTypes {
			get { return this.GetValue<System.Collections.Generic.IEnumerable<DevExpress.XtraScheduler.RecurrenceType>>(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypesProperty, typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl)); }
			set { SetValue(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypesProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl), "RecurrenceTypes")]
		public MarkupExtension RecurrenceTypes_Source {
			get { return GetSource_(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypesProperty); }
			set { SetSource(DevExpress.Xpf.Scheduling.Editors.RecurrenceTypeControl.RecurrenceTypesProperty, value); }
		}
	}
}
