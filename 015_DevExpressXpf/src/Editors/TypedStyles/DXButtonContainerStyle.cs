/*
 * Typed style and trigger types for ButtonContainer that declare no properties of their own.
 * ButtonContainerStyle only overrides GetTargetType to report ButtonContainer, so every typed
 * member it offers comes from ContentPresenterStyle. ButtonContainerTriggerExtension is an empty
 * subclass of ContentPresenterTriggerExtension and inherits everything from it.
 */
using System;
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
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class ButtonContainerStyle : ContentPresenterStyle{
        /// <summary>
        /// Overriding only the target type lets properties defined at the ContentPresenter level be
        /// styled on a ButtonContainer without repeating them here.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ButtonContainer); }
    }
    
    /// <summary>
    /// Empty body: every trigger condition available on this type is inherited from
    /// ContentPresenterTriggerExtension.
    /// </summary>
    public class ButtonContainerTriggerExtension : ContentPresenterTriggerExtension {
    }
}
