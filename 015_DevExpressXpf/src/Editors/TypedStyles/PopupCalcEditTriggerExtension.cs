/*
 * Trigger-side counterpart of PopupCalcEditStyle. IsPopupAutoWidth, Precision and Value forward to
 * the same PopupCalcEdit fields through GetValue<T> and SetValue, but there are no _Source members
 * and no CustomErrorText event here.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupCalcEditTriggerExtension : PopupBaseEditTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "IsPopupAutoWidth")]
        public bool IsPopupAutoWidth {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Precision")]
        public int Precision {
            get { return this.GetValue<int>(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Value")]
        public decimal Value {
            // For example, a trigger setting Value to 12.5 passes the decimal 12.5m to SetValue
            // with ValueProperty, and reads go through GetValue<decimal>.
            get { return this.GetValue<decimal>(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty, value); }
        }
    }
}
