/*
 * Trigger extension for AccordionSplitter that inherits Thumb's IsDragging condition and adds
 * ShowBorder, read with GetValue and written with SetValue using the AccordionSplitter property
 * key.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Accordion.TypedStyles {
    public class AccordionSplitterTriggerExtension : ThumbTriggerExtension {
        [DXTypedStyleDescription(typeof(AccordionSplitter), "ShowBorder")]
        public bool ShowBorder { get { return GetValue<bool>(AccordionSplitter.ShowBorderProperty, typeof(AccordionSplitter)); } set { SetValue(AccordionSplitter.ShowBorderProperty, value); } }
    }
}
