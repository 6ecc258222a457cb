/*
 * Gives AxisElementsRenderControlBase a typed style and a trigger member for its one AxesSource
 * dependency property, using the same pattern as the axis styles. The style pairs a typed
 * IAxesSource member with a MarkupExtension _Source member on AxesSourceProperty, while the
 * trigger extension keeps only the typed member.
 */
using System;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    /// <summary>
    /// Derives from ChartElementBaseStyle rather than the ChartElementStyle base that AxisBaseStyle
    /// uses, and reports AxisElementsRenderControlBase as its target.
    /// </summary>
    public class AxisElementsRenderControlBaseStyle : ChartElementBaseStyle
    {
        protected override Type GetTargetType() { return typeof(AxisElementsRenderControlBase); }

        /// <summary>
        /// Browsable(false) keeps this member out of property grids. The type is written with its
        /// full namespace because its Native namespace is not among the using directives.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisElementsRenderControlBase), "AxesSource")]
        public DevExpress.Xpf.Charts.Native.IAxesSource AxesSource { get { return this.GetValue<DevExpress.Xpf.Charts.Native.IAxesSource>(AxisElementsRenderControlBase.AxesSourceProperty, typeof(AxisElementsRenderControlBase)); } set { SetValue(AxisElementsRenderControlBase.AxesSourceProperty, value); } }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisElementsRenderControlBase), "AxesSource")]
        public MarkupExtension AxesSource_Source { get { return GetSource_(AxisElementsRenderControlBase.AxesSourceProperty); } set { SetSource(AxisElementsRenderControlBase.AxesSourceProperty, value); } }
    }

    public class AxisElementsRenderControlBaseTriggerExtension : ChartElementBaseTriggerExtension {

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(AxisElementsRenderControlBase), "AxesSource")]
        public DevExpress.Xpf.Charts.Native.IAxesSource AxesSource { get { return this.GetValue<DevExpress.Xpf.Charts.Native.IAxesSource>(AxisElementsRenderControlBase.AxesSourceProperty, typeof(AxisElementsRenderControlBase)); } set { SetValue(AxisElementsRenderControlBase.AxesSourceProperty, value); } }
    }
}
