/*
 * Typed style for the popup calculator editor, built on PopupBaseEditStyle. It targets
 * PopupCalcEdit and exposes IsPopupAutoWidth, Precision and Value, each with a _Source twin. All
 * of them are keyed by PopupCalcEdit fields rather than the CalcEditSettings fields used by
 * CalcEditSettingsStyle. It also forwards CustomErrorText subscriptions through AddHandler and
 * RemoveHandler.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupCalcEditStyle : PopupBaseEditStyle {
        /// <summary>
        /// Returning PopupCalcEdit makes the editor control itself, not a settings class, the type
        /// this style is declared for.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.PopupCalcEdit);
        }
        /// <summary>
        /// The owner here is PopupCalcEdit, so a value set through this member lands on the
        /// editor's field, not on the settings class's field of the same name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "IsPopupAutoWidth")]
        public bool IsPopupAutoWidth {
            get { return this.GetValue<bool>(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "IsPopupAutoWidth")]
        public System.Windows.Markup.MarkupExtension IsPopupAutoWidth_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty); }
            set { SetSource(DevExpress.Xpf.Editors.PopupCalcEdit.IsPopupAutoWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Precision")]
        public int Precision {
            get { return this.GetValue<int>(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Precision")]
        public System.Windows.Markup.MarkupExtension Precision_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty); }
            set { SetSource(DevExpress.Xpf.Editors.PopupCalcEdit.PrecisionProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Value")]
        public decimal Value {
            get { return this.GetValue<decimal>(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty, typeof(DevExpress.Xpf.Editors.PopupCalcEdit)); }
            set { SetValue(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "Value")]
        public System.Windows.Markup.MarkupExtension Value_Source {
            get { return GetSource_(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty); }
            set { SetSource(DevExpress.Xpf.Editors.PopupCalcEdit.ValueProperty, value); }
        }
        /// <summary>
        /// Adding or removing a handler forwards the delegate, together with
        /// PopupCalcEdit.CustomErrorTextEvent, to the inherited AddHandler or RemoveHandler. The
        /// style keeps no delegate field of its own.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(DevExpress.Xpf.Editors.PopupCalcEdit), "CustomErrorText")]
        public event DevExpress.Xpf.Editors.CalculatorCustomErrorTextEventHandler CustomErrorText {
            add { AddHandler(DevExpress.Xpf.Editors.PopupCalcEdit.CustomErrorTextEvent, value); }
            remove { RemoveHandler(DevExpress.Xpf.Editors.PopupCalcEdit.CustomErrorTextEvent, value); }
        }
    }
}
