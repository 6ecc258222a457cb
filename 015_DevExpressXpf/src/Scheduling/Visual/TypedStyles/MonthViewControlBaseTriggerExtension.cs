/*
 * Exposes nine properties of MonthViewControlBase as typed members of a trigger extension, on top
 * of those inherited from ViewControlBaseTriggerExtension. Each getter hands its dependency
 * property and the owner type MonthViewControlBase to the inherited GetValue<T>, with T equal to
 * the member's declared type. Each setter passes the same dependency property and the new value to
 * SetValue. The DXTypedStyleDescription attribute on every member names the same owner type and
 * the member's own name, which ties the typed member to the control property it stands for. There
 * are no _Source companions and no GetTargetType override, unlike the style classes that pair each
 * value with a markup-extension member.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
    public class MonthViewControlBaseTriggerExtension : ViewControlBaseTriggerExtension {
        /// <summary>
        /// The appointments container takes a System.Windows.Style. The drag container below has
        /// its own dependency property, so the two styles can be set independently.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "AppointmentsContainerStyle")]
        public System.Windows.Style AppointmentsContainerStyle {
            get { return GetValue<System.Windows.Style>(MonthViewControlBase.AppointmentsContainerStyleProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.AppointmentsContainerStyleProperty, value); }
        }
        /// <summary>
        /// The three separator members take a DataTemplate rather than a Style. Each attribute's
        /// name string is kept equal to the member name and to the dependency property it reads.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "DateHeaderSeparatorTemplate")]
        public System.Windows.DataTemplate DateHeaderSeparatorTemplate {
            get { return GetValue<System.Windows.DataTemplate>(MonthViewControlBase.DateHeaderSeparatorTemplateProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.DateHeaderSeparatorTemplateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "DragAppointmentsContainerStyle")]
        public System.Windows.Style DragAppointmentsContainerStyle {
            get { return GetValue<System.Windows.Style>(MonthViewControlBase.DragAppointmentsContainerStyleProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.DragAppointmentsContainerStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "MonthGroupSeparatorTemplate")]
        public System.Windows.DataTemplate MonthGroupSeparatorTemplate {
            get { return GetValue<System.Windows.DataTemplate>(MonthViewControlBase.MonthGroupSeparatorTemplateProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.MonthGroupSeparatorTemplateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "ResourceHeaderSeparatorTemplate")]
        public System.Windows.DataTemplate ResourceHeaderSeparatorTemplate {
            get { return GetValue<System.Windows.DataTemplate>(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.ResourceHeaderSeparatorTemplateProperty, value); }
        }
        /// <summary>
        /// View is typed as MonthView, so a trigger value assigned through this member must already
        /// be a MonthView at compile time.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "View")]
        public DevExpress.Xpf.Scheduling.MonthView View {
            get { return GetValue<DevExpress.Xpf.Scheduling.MonthView>(MonthViewControlBase.ViewProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.ViewProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "VisualData")]
        public DevExpress.Xpf.Scheduling.VisualData.MonthViewVisualData VisualData {
            get { return GetValue<DevExpress.Xpf.Scheduling.VisualData.MonthViewVisualData>(MonthViewControlBase.VisualDataProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.VisualDataProperty, value); }
        }
        /// <summary>
        /// AppointmentsViewport reads through GetValue&lt;int&gt; and CellHeight through
        /// GetValue&lt;double&gt;. If you change either declared type, change the type argument
        /// with it; every member here keeps the two identical.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "AppointmentsViewport")]
        public int AppointmentsViewport {
            get { return GetValue<int>(MonthViewControlBase.AppointmentsViewportProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.AppointmentsViewportProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MonthViewControlBase), "CellHeight")]
        public double CellHeight {
            get { return GetValue<double>(MonthViewControlBase.CellHeightProperty, typeof(MonthViewControlBase)); }
            set { SetValue(MonthViewControlBase.CellHeightProperty, value); }
        }
    }
}
