// Stand-in for the outside WPF library's core (DevExpress.Xpf.Core and .Core.Native): windows, buttons and themes, a panel base that measures and arranges its
// visible children through overridable steps, size helpers, a wait indicator, template loading and a metadata marker attribute.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Core {
    /// <summary>A window of the library's look.</summary>
    public class DXWindow : Window { }

    public class SimpleButton : Button { }

    /// <summary>A named look; ThemeManager puts it on a window or control.</summary>
    public class Theme {
        public Theme(string name) { Name = name; }
        public string Name { get; private set; }
        public override string ToString() { return Name; }
    }

    public static class ThemeManager {
        public static readonly DependencyProperty ThemeNameProperty = DependencyProperty.RegisterAttached("ThemeName", typeof(string), typeof(ThemeManager),
            new FrameworkPropertyMetadata(null, FrameworkPropertyMetadataOptions.Inherits));
        public static string GetThemeName(DependencyObject d) { return (string)d.GetValue(ThemeNameProperty); }
        public static void SetThemeName(DependencyObject d, string value) { d.SetValue(ThemeNameProperty, value); }
        public static void SetTheme(DependencyObject d, Theme theme) {
            if(d == null) throw new ArgumentNullException("d");
            SetThemeName(d, theme == null ? null : theme.Name);
        }
    }

    public static class DXWindowsHelper {
        public static Window GetWindow(DependencyObject d) { return d == null ? null : Window.GetWindow(d); }
    }

    /// <summary>A busy indicator shown in place of content while it loads.</summary>
    public class ColumnWaitIndicator : ContentControl {
        public static readonly DependencyProperty IsWaitingProperty = DependencyProperty.Register("IsWaiting", typeof(bool), typeof(ColumnWaitIndicator), new PropertyMetadata(false));
        public bool IsWaiting { get { return (bool)GetValue(IsWaitingProperty); } set { SetValue(IsWaitingProperty, value); } }
    }
}

namespace DevExpress.Xpf.Core.Native {
    /// <summary>Marks a dependency-property field that a consistency check of the owner type skips.</summary>
    [AttributeUsage(AttributeTargets.Field | AttributeTargets.Property, AllowMultiple = false)]
    public sealed class IgnoreDependencyPropertiesConsistencyCheckerAttribute : Attribute { }

    public static partial class DependencyObjectExtensions {
        /// <summary>True when the property has a value of its own on the object (local, style, template, binding), not only its default.</summary>
        public static bool IsPropertySet(this DependencyObject o, DependencyProperty property) {
            return DependencyPropertyHelper.GetValueSource(o, property).BaseValueSource != BaseValueSource.Default;
        }
    }

    public static class SizeHelper {
        public static Size Zero { get { return new Size(0, 0); } }
        public static void UpdateMaxSize(ref Size maxSize, Size size) {
            maxSize.Width = Math.Max(maxSize.Width, size.Width);
            maxSize.Height = Math.Max(maxSize.Height, size.Height);
        }
    }

    /// <summary>A panel whose layout steps take the content box (inside Padding) and work on the logical (child) elements.</summary>
    public abstract class PanelBase : Panel {
        public static readonly DependencyProperty PaddingProperty = DependencyProperty.Register("Padding", typeof(Thickness), typeof(PanelBase), new FrameworkPropertyMetadata(new Thickness(), FrameworkPropertyMetadataOptions.AffectsMeasure));
        public Thickness Padding { get { return (Thickness)GetValue(PaddingProperty); } set { SetValue(PaddingProperty, value); } }
        /// <summary>The children that take part in layout; with visibleOnly, collapsed ones are left out.</summary>
        protected IList<FrameworkElement> GetLogicalChildren(bool visibleOnly) {
            return Children.OfType<FrameworkElement>().Where(x => !visibleOnly || x.Visibility != Visibility.Collapsed).ToList();
        }
        protected void Changed() {
            InvalidateMeasure();
            InvalidateArrange();
        }
        protected override Size MeasureOverride(Size availableSize) {
            Thickness p = Padding;
            Size inner = new Size(Math.Max(0, availableSize.Width - p.Left - p.Right), Math.Max(0, availableSize.Height - p.Top - p.Bottom));
            Size result = OnMeasure(inner);
            return new Size(result.Width + p.Left + p.Right, result.Height + p.Top + p.Bottom);
        }
        protected override Size ArrangeOverride(Size finalSize) {
            Thickness p = Padding;
            Rect bounds = new Rect(p.Left, p.Top, Math.Max(0, finalSize.Width - p.Left - p.Right), Math.Max(0, finalSize.Height - p.Top - p.Bottom));
            OnArrange(bounds);
            return finalSize;
        }
        protected virtual Size OnMeasure(Size availableSize) { return new Size(0, 0); }
        protected virtual Size OnArrange(Rect bounds) { return bounds.Size; }
    }

    /// <summary>Builds the content of a data template and returns its root.</summary>
    public static class TemplateHelper {
        public static T LoadFromTemplate<T>(DataTemplate template) where T : class {
            if(template == null) return null;
            object content = template.LoadContent();
            return content as T;
        }
    }
}
