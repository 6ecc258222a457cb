// Stand-in for the outside WPF library's theme keys (DevExpress.Xpf.Utils.Themes): a markup extension that names a themed resource
// by an enum value and a theme name, and serves as its own resource key.
using System;
using System.Collections.Generic;
using System.Windows.Markup;

namespace DevExpress.Xpf.Utils.Themes {
    public abstract class ThemeKeyExtensionBase<T> : MarkupExtension {
        public T ResourceKey { get; set; }
        public string ThemeName { get; set; }
        public bool IsThemeIndependent { get; set; }
        public override object ProvideValue(IServiceProvider serviceProvider) { return this; }
        public override bool Equals(object obj) {
            ThemeKeyExtensionBase<T> other = obj as ThemeKeyExtensionBase<T>;
            return other != null && other.GetType() == GetType() && EqualityComparer<T>.Default.Equals(ResourceKey, other.ResourceKey)
                && (IsThemeIndependent || other.IsThemeIndependent || string.Equals(ThemeName, other.ThemeName, StringComparison.Ordinal));
        }
        public override int GetHashCode() { return GetType().GetHashCode() ^ EqualityComparer<T>.Default.GetHashCode(ResourceKey); }
        public override string ToString() { return string.Format("{0}.{1}", typeof(T).Name, ResourceKey); }
    }
}

namespace DevExpress.Xpf.Utils.Themes {
    /// <summary>The theme an element shows: the ThemeName attached to it or to the nearest ancestor that has one.</summary>
    public static class ThemeHelper {
        public static readonly System.Windows.DependencyProperty ThemeNameProperty = System.Windows.DependencyProperty.RegisterAttached("ThemeName", typeof(string), typeof(ThemeHelper),
            new System.Windows.FrameworkPropertyMetadata(null, System.Windows.FrameworkPropertyMetadataOptions.Inherits));
        public static string GetThemeName(System.Windows.DependencyObject d) { return (string)d.GetValue(ThemeNameProperty); }
        public static void SetThemeName(System.Windows.DependencyObject d, string value) { d.SetValue(ThemeNameProperty, value); }
        public static string GetEditorThemeName(System.Windows.DependencyObject d) { return d == null ? null : GetThemeName(d); }
    }
}
