/*
 * Gives XAML a strongly typed style object for the ThemedWindowsHelper properties
 * IsRibbonControlAsContent, RibbonControlVisibility, RibbonHeaderVisibility and Window. Each
 * property is exposed as a pair. The plain member stores a literal value through the inherited
 * SetValue and reads it back through GetValue. The _Source twin stores a MarkupExtension through
 * SetSource and reads it back through GetSource_. Both members of a pair pass the same
 * ThemedWindowsHelper dependency property field, so they address one key. The class adds no logic
 * beyond this forwarding.
 */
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

namespace DevExpress.Xpf.Core.Native.TypedStyles {
    /// <summary>
    /// Derives from TypedStyleBase and, unlike ButtonInfoBaseStyle, does not override
    /// GetTargetType. Its properties are tied to ThemedWindowsHelper only through the dependency
    /// property fields and the owner type that each getter passes.
    /// </summary>
    public class ThemedWindowsHelperStyle : TypedStyleBase{
        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "IsRibbonControlAsContent")]
        public bool IsRibbonControlAsContent {
            // The getter and setter must name the same dependency property field, or a value
            // written from XAML would not read back. The second argument to GetValue is
            // ThemedWindowsHelper for every property in this class.
            get { return GetValue<bool>(ThemedWindowsHelper.IsRibbonControlAsContentProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.IsRibbonControlAsContentProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "IsRibbonControlAsContent")]
        public MarkupExtension IsRibbonControlAsContent_Source {
            // GetSource_ hands back the MarkupExtension stored for this dependency property. It
            // does not go through GetValue, so it returns the extension object itself, not a value
            // produced from it.
            get { return GetSource_(ThemedWindowsHelper.IsRibbonControlAsContentProperty); }
            // A MarkupExtension such as a Binding cannot be assigned to the bool-typed
            // IsRibbonControlAsContent property. This setter is the route for one.
            set { SetSource(ThemedWindowsHelper.IsRibbonControlAsContentProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonControlVisibility")]
        public Visibility RibbonControlVisibility {
            // Visibility is the WPF enum with Visible, Hidden and Collapsed. The value passed in
            // is stored as is under RibbonControlVisibilityProperty.
            get { return GetValue<Visibility>(ThemedWindowsHelper.RibbonControlVisibilityProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.RibbonControlVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonControlVisibility")]
        public MarkupExtension RibbonControlVisibility_Source {
            get { return GetSource_(ThemedWindowsHelper.RibbonControlVisibilityProperty); }
            set { SetSource(ThemedWindowsHelper.RibbonControlVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonHeaderVisibility")]
        public RibbonHeaderVisibility RibbonHeaderVisibility {
            // The RibbonHeaderVisibility type comes from the imported namespaces. The property and
            // its type share one name, and the getter's generic argument refers to the type.
            get { return GetValue<RibbonHeaderVisibility>(ThemedWindowsHelper.RibbonHeaderVisibilityProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.RibbonHeaderVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonHeaderVisibility")]
        public MarkupExtension RibbonHeaderVisibility_Source {
            get { return GetSource_(ThemedWindowsHelper.RibbonHeaderVisibilityProperty); }
            set { SetSource(ThemedWindowsHelper.RibbonHeaderVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "Window")]
        public Window Window {
            // Window is the only reference-typed pair in this class. The other three carry bool,
            // Visibility and RibbonHeaderVisibility values.
            get { return GetValue<Window>(ThemedWindowsHelper.WindowProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.WindowProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "Window")]
        public MarkupExtension Window_Source {
            // As with the other _Source members, this reads the stored extension for
            // WindowProperty and not the resolved Window.
            get { return GetSource_(ThemedWindowsHelper.WindowProperty); }
            set { SetSource(ThemedWindowsHelper.WindowProperty, value); }
        }
    }
}
