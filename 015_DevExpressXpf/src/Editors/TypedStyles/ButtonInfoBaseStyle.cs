/*
 * Typed style for ButtonInfoBase elements. GetTargetType reports ButtonInfoBase. Each CLR property
 * maps one ButtonInfoBase dependency property to GetValue and SetValue, and a _Source twin stores
 * a MarkupExtension for the same key through GetSource_ and SetSource. The class derives from
 * FrameworkContentElementStyle, so these members are added to whatever that base already exposes.
 * The System.ComponentModel attributes affect only design-time browsing. Category puts ClickMode,
 * IsDefaultButton and Visibility under Behavior and IsLeft under Layout. Browsable(false) hides
 * RaiseClickEventInInplaceInactiveMode, RenderTemplate and Template. Both members of each pair
 * carry identical attributes, so they are grouped and hidden together.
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
    public class ButtonInfoBaseStyle : FrameworkContentElementStyle{
        /// <summary>
        /// Returns ButtonInfoBase as the target. This matches the owner type that every getter
        /// below passes to GetValue.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ButtonInfoBase); }
        
        /// <summary>
        /// Category only sorts the property in a designer's property grid. It has no effect on how
        /// the value is stored.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "ClickMode")]
        public System.Windows.Controls.ClickMode ClickMode {
            // Fully qualified as System.Windows.Controls.ClickMode, the WPF enum whose members are
            // Release, Press and Hover.
            get { return GetValue<System.Windows.Controls.ClickMode>(ButtonInfoBase.ClickModeProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.ClickModeProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "ClickMode")]
        public MarkupExtension ClickMode_Source {
            // The ClickMode_Source pair carries the same Behavior category as ClickMode, so a
            // designer lists the two side by side.
            get { return GetSource_(ButtonInfoBase.ClickModeProperty); }
            set { SetSource(ButtonInfoBase.ClickModeProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Foreground")]
        public System.Windows.Media.Brush Foreground {
            // Brush is reference-typed, so unlike the bool and Thickness properties here, the
            // getter's result can be a null reference.
            get { return GetValue<System.Windows.Media.Brush>(ButtonInfoBase.ForegroundProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.ForegroundProperty, value); }
        }

        /// <summary>
        /// Use this member for a brush from a DynamicResource or Binding. Those are
        /// MarkupExtensions and cannot be assigned to the Brush-typed Foreground property.
        /// </summary>
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Foreground")]
        public MarkupExtension Foreground_Source {
            get { return GetSource_(ButtonInfoBase.ForegroundProperty); }
            set { SetSource(ButtonInfoBase.ForegroundProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Index")]
        public int Index {
            get { return GetValue<int>(ButtonInfoBase.IndexProperty, typeof(ButtonInfoBase)); }
            // Any int, including a negative one, goes straight to SetValue. This wrapper performs
            // no range check.
            set { SetValue(ButtonInfoBase.IndexProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Index")]
        public MarkupExtension Index_Source {
            get { return GetSource_(ButtonInfoBase.IndexProperty); }
            set { SetSource(ButtonInfoBase.IndexProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsDefaultButton")]
        public bool IsDefaultButton {
            // The flag is stored as is. This wrapper does not make it exclusive among several
            // buttons.
            get { return GetValue<bool>(ButtonInfoBase.IsDefaultButtonProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsDefaultButtonProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsDefaultButton")]
        public MarkupExtension IsDefaultButton_Source {
            get { return GetSource_(ButtonInfoBase.IsDefaultButtonProperty); }
            set { SetSource(ButtonInfoBase.IsDefaultButtonProperty, value); }
        }

        /// <summary>
        /// Layout is the only non-Behavior category used in this class, and IsLeft is the only
        /// property in it.
        /// </summary>
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsLeft")]
        public bool IsLeft {
            get { return GetValue<bool>(ButtonInfoBase.IsLeftProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsLeftProperty, value); }
        }

        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsLeft")]
        public MarkupExtension IsLeft_Source {
            get { return GetSource_(ButtonInfoBase.IsLeftProperty); }
            set { SetSource(ButtonInfoBase.IsLeftProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsPressed")]
        public bool IsPressed {
            // IsPressed is settable like any other property here. This wrapper does not track
            // mouse or keyboard input.
            get { return GetValue<bool>(ButtonInfoBase.IsPressedProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.IsPressedProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "IsPressed")]
        public MarkupExtension IsPressed_Source {
            get { return GetSource_(ButtonInfoBase.IsPressedProperty); }
            set { SetSource(ButtonInfoBase.IsPressedProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Margin")]
        public System.Windows.Thickness Margin {
            // Thickness is a struct, so the getter never yields null. In XAML, Margin="2" converts
            // to Thickness(2,2,2,2), and Margin="1,0,1,0" sets left 1, top 0, right 1 and bottom
            // 0.
            get { return GetValue<System.Windows.Thickness>(ButtonInfoBase.MarginProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.MarginProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Margin")]
        public MarkupExtension Margin_Source {
            get { return GetSource_(ButtonInfoBase.MarginProperty); }
            set { SetSource(ButtonInfoBase.MarginProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "MarginCorrection")]
        public System.Windows.Thickness MarginCorrection {
            // Kept as a separate Thickness under MarginCorrectionProperty. This wrapper never adds
            // it to Margin or combines the two in any other way.
            get { return GetValue<System.Windows.Thickness>(ButtonInfoBase.MarginCorrectionProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.MarginCorrectionProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ButtonInfoBase), "MarginCorrection")]
        public MarkupExtension MarginCorrection_Source {
            get { return GetSource_(ButtonInfoBase.MarginCorrectionProperty); }
            set { SetSource(ButtonInfoBase.MarginCorrectionProperty, value); }
        }

        /// <summary>
        /// Browsable(false) hides the property from property browsers. The property is still public
        /// and settable from XAML or code.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RaiseClickEventInInplaceInactiveMode")]
        public bool RaiseClickEventInInplaceInactiveMode {
            get { return GetValue<bool>(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RaiseClickEventInInplaceInactiveMode")]
        public MarkupExtension RaiseClickEventInInplaceInactiveMode_Source {
            get { return GetSource_(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty); }
            set { SetSource(ButtonInfoBase.RaiseClickEventInInplaceInactiveModeProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RenderTemplate")]
        public DevExpress.Xpf.Core.Native.RenderTemplate RenderTemplate {
            // RenderTemplate is fully qualified from DevExpress.Xpf.Core.Native. The property and
            // the type share one name.
            get { return GetValue<DevExpress.Xpf.Core.Native.RenderTemplate>(ButtonInfoBase.RenderTemplateProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.RenderTemplateProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "RenderTemplate")]
        public MarkupExtension RenderTemplate_Source {
            get { return GetSource_(ButtonInfoBase.RenderTemplateProperty); }
            set { SetSource(ButtonInfoBase.RenderTemplateProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Template")]
        public DataTemplate Template {
            // A DataTemplate reference. Like Foreground, it may come back as null when the base
            // helper has no value to return.
            get { return GetValue<DataTemplate>(ButtonInfoBase.TemplateProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.TemplateProperty, value); }
        }

        [Browsable(false)]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Template")]
        public MarkupExtension Template_Source {
            get { return GetSource_(ButtonInfoBase.TemplateProperty); }
            set { SetSource(ButtonInfoBase.TemplateProperty, value); }
        }

        /// <summary>
        /// Visibility is grouped under Behavior, not Layout, which is where IsLeft sits.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Visibility")]
        public System.Windows.Visibility Visibility {
            get { return GetValue<System.Windows.Visibility>(ButtonInfoBase.VisibilityProperty, typeof(ButtonInfoBase)); }
            set { SetValue(ButtonInfoBase.VisibilityProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ButtonInfoBase), "Visibility")]
        public MarkupExtension Visibility_Source {
            // Reads back the stored extension for VisibilityProperty. This is the route for a
            // Visibility that comes from a converter-backed Binding.
            get { return GetSource_(ButtonInfoBase.VisibilityProperty); }
            set { SetSource(ButtonInfoBase.VisibilityProperty, value); }
        }
    }
}
