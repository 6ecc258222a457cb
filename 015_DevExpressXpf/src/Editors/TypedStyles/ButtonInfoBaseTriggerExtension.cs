/*
 * Typed trigger counterpart of ButtonInfoBaseStyle, derived from
 * FrameworkContentElementTriggerExtension. Each property stores a literal condition for one
 * ButtonInfoBase dependency property through SetValue and reads it back through GetValue, with
 * ButtonInfoBase as the owner type. The class has no _Source members and no GetTargetType
 * override. It repeats every property the style class offers, with the same Category and Browsable
 * attributes. It also adds ActualMargin, IsFirst and IsLast, which the style class does not
 * expose.
 */
using System;
using System.ComponentModel;
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Markup;
using System.Runtime.CompilerServices;
using DevExpress.Diagram.Core;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Accordion;
using DevExpress.Xpf.Carousel;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.DocumentViewer;
using DevExpress.Xpf.Ribbon;
using DevExpress.Xpf.RichEdit;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Map;
using DevExpress.Xpf.NavBar;
using DevExpress.Xpf.PdfViewer;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.ReportDesigner;
using DevExpress.Xpf.CodeView;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.SpellChecker;
using DevExpress.Xpf.Spreadsheet;
using DevExpress.Xpf.TreeMap;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls;
using DevExpress.Xpf.DiagramModel;
using System.Windows.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class ButtonInfoBaseTriggerExtension : FrameworkContentElementTriggerExtension{
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "ClickMode")]
        public System.Windows.Controls.ClickMode ClickMode {
            // The condition is one ClickMode enum value, for example ClickMode.Press.
            get { return GetValue<System.Windows.Controls.ClickMode>(ButtonInfoBase.ClickModeProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.ClickModeProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Foreground")]
        public System.Windows.Media.Brush Foreground {
            // A Brush condition is an object reference, unlike the value-typed conditions around
            // it.
            get { return GetValue<System.Windows.Media.Brush>(ButtonInfoBase.ForegroundProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.ForegroundProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Index")]
        public int Index {
            // Holds a single int condition, for example 0. This class offers no range form.
            get { return GetValue<int>(ButtonInfoBase.IndexProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IndexProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsDefaultButton")]
        public bool IsDefaultButton {
            get { return GetValue<bool>(ButtonInfoBase.IsDefaultButtonProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsDefaultButtonProperty, value); }
        }

        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsLeft")]
        public bool IsLeft {
            get { return GetValue<bool>(ButtonInfoBase.IsLeftProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsLeftProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsPressed")]
        public bool IsPressed {
            get { return GetValue<bool>(ButtonInfoBase.IsPressedProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsPressedProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Margin")]
        public System.Windows.Thickness Margin {
            // The condition is one Thickness struct. Margin="2" in XAML becomes
            // Thickness(2,2,2,2).
            get { return GetValue<System.Windows.Thickness>(ButtonInfoBase.MarginProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.MarginProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "MarginCorrection")]
        public System.Windows.Thickness MarginCorrection {
            get { return GetValue<System.Windows.Thickness>(ButtonInfoBase.MarginCorrectionProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.MarginCorrectionProperty, value); }
        }

        /// <summary>
        /// Hidden from property browsers just as on the style side, but still usable as a condition
        /// from XAML.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RaiseClickEventInInplaceInactiveMode")]
        public bool RaiseClickEventInInplaceInactiveMode {
            get { return GetValue<bool>(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RenderTemplate")]
        public DevExpress.Xpf.Core.Native.RenderTemplate RenderTemplate {
            // Uses the same fully qualified DevExpress.Xpf.Core.Native.RenderTemplate type as the
            // style class.
            get { return GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(ButtonInfoBase.RenderTemplateProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.RenderTemplateProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Template")]
        public DataTemplate Template {
            get { return GetValue<DataTemplate>(ButtonInfoBase.TemplateProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.TemplateProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Visibility")]
        public System.Windows.Visibility Visibility {
            get { return GetValue<System.Windows.Visibility>(ButtonInfoBase.VisibilityProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.VisibilityProperty, value); }
        }

        /// <summary>
        /// ActualMargin, IsFirst and IsLast have no style-side or _Source members. In this pair of
        /// classes they can only be used as trigger conditions.
        /// </summary>
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "ActualMargin")]
        public System.Windows.Thickness ActualMargin {
            // Keyed by ActualMarginProperty, a separate field from MarginProperty and
            // MarginCorrectionProperty. A condition on one does not involve the others.
            get { return GetValue<System.Windows.Thickness>(ButtonInfoBase.ActualMarginProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.ActualMarginProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsFirst")]
        public bool IsFirst {
            // IsFirst and IsLast are separate dependency properties. A condition can set either
            // one without the other.
            get { return GetValue<bool>(ButtonInfoBase.IsFirstProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsFirstProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsLast")]
        public bool IsLast {
            // Like IsFirst, this reads and writes a bool under its own field with ButtonInfoBase
            // as the owner type.
            get { return GetValue<bool>(ButtonInfoBase.IsLastProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsLastProperty, value); }
        }
    }
}
