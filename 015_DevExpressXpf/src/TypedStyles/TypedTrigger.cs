/*
 * Supplies the collection and helper types behind typed triggers. InsertOnlyCollection lets items
 * be added at any time but rejects removal, replacement and clearing unless TypedStyleBase reports
 * design mode. StyleCollection builds on it to seal each inserted style that has no targeted
 * setters and then hands the style to a callback, which TypedDataTrigger uses to copy the style's
 * setters into its own Setters. LocalProperties resolves a fixed set of dependency properties by
 * reflection, deferring each lookup until first use.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.Linq;
using DevExpress.Xpf.TypedStyles;
using System.Windows.TypedStyles;
using System.Windows.Controls;
using System.Collections.ObjectModel;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.Animation;

namespace DevExpress.Xpf.TypedStyles {
    /// <summary>
    /// Insertion goes through the untouched Collection&lt;T&gt;.InsertItem, so Add and Insert
    /// always work; the three overrides below cover every other mutation path of
    /// Collection&lt;T&gt;.
    /// </summary>
    public abstract class InsertOnlyCollection<T> : Collection<T> {
        protected override void ClearItems() {
            DoOnlyInDesignMode(() => base.ClearItems());
        }
        protected override void RemoveItem(int index) {
            DoOnlyInDesignMode(() => base.RemoveItem(index));
        }
        protected override void SetItem(int index, T item) {
            DoOnlyInDesignMode(() => base.SetItem(index, item));
        }

        /// <summary>
        /// Outside design mode this throws NotSupportedException before the base operation runs, so
        /// the collection is left unchanged.
        /// </summary>
        void DoOnlyInDesignMode(Action action) {
            if(TypedStyleBase.InDesignMode) {
                action();
            }
            else {
                throw new NotSupportedException("Removing, changing and clearing operations are not supported");
            }
        }
    }
    public class StyleCollection : InsertOnlyCollection<TypedStyleBase> {
        /// <summary>
        /// Called after every insertion, in design mode as well; a null delegate makes each insert
        /// throw NullReferenceException after the item is already stored.
        /// </summary>
        Action<TypedStyleBase> onInsert;
        public StyleCollection(Action<TypedStyleBase> onInsert) {
            this.onInsert = onInsert;
        }
        protected override void InsertItem(int index, TypedStyleBase style) {
            // The item is stored before sealing and before the callback runs, so if either one
            // throws, the style still stays in the collection.
            base.InsertItem(index, style);
            if(!TypedStyleBase.InDesignMode) {
                // A style is sealed only if none of its Setter entries has a non-empty TargetName;
                // OfType skips other setter kinds. Example: a single setter with TargetName
                // "Border" keeps the whole style unsealed.
                if(!(from x in style.Setters.OfType<Setter>() where !string.IsNullOrEmpty(x.TargetName) select x).Any()) {
                    style.Seal();
                }
            }
            onInsert(style);
        }
    }
    public class MultiTriggerCollection : InsertOnlyCollection<System.Windows.MultiTrigger> { }
    /// <summary>
    /// Child elements written in XAML go into Styles, so each nested typed style is inserted
    /// through StyleCollection.
    /// </summary>
    [ContentProperty("Styles")]
    public sealed class TypedDataTrigger : System.Windows.DataTrigger {
        public StyleCollection Styles { get; private set; }
        public TypedDataTrigger() {
            // Each inserted style is passed, together with this trigger's Setters, to
            // TypedTriggerBaseExtension.AddSetters, after any sealing has happened.
            Styles = new StyleCollection(style => TypedTriggerBaseExtension.AddSetters(Setters, style, false));
        }
    }
    static class LocalProperties {
        /// <summary>
        /// Builds a deferred lookup of the public static field named name plus "Property", read
        /// with a null instance. Example: (TextBoxBase, "IsSelectionActive") resolves
        /// TextBoxBase.IsSelectionActiveProperty on the first access to Value. If no such field
        /// exists, GetField returns null and that access throws NullReferenceException.
        /// </summary>
        static Lazy<DependencyProperty> GetProperty(Type type, string name) { return new Lazy<DependencyProperty>(() => (DependencyProperty)type.GetField(name + "Property", System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.Public).GetValue(null)); }
        public static readonly Lazy<DependencyProperty> VirtualizingPanel_IsContainerVirtualizable = GetProperty(typeof(VirtualizingPanel), "IsContainerVirtualizable");
        /// <summary>
        /// The field name comes from the Name of VirtualizingStackPanel.IsVirtualizingProperty,
        /// which is read at type initialization, while the VirtualizingPanel field itself is still
        /// looked up lazily.
        /// </summary>
        public static readonly Lazy<DependencyProperty> VirtualizingPanel_IsVirtualizing = GetProperty(typeof(VirtualizingPanel), VirtualizingStackPanel.IsVirtualizingProperty.Name);
        public static readonly Lazy<DependencyProperty> VirtualizingPanel_IsVirtualizingWhenGrouping = GetProperty(typeof(VirtualizingPanel), "IsVirtualizingWhenGrouping");
        public static readonly Lazy<DependencyProperty> TextBoxBase_IsInactiveSelectionHighlightEnabled = GetProperty(typeof(TextBoxBase), "IsInactiveSelectionHighlightEnabled");
        public static readonly Lazy<DependencyProperty> FlowDocumentReader_IsInactiveSelectionHighlightEnabled = GetProperty(typeof(FlowDocumentReader), "IsInactiveSelectionHighlightEnabled");
        public static readonly Lazy<DependencyProperty> FlowDocumentScrollViewer_IsInactiveSelectionHighlightEnabled = GetProperty(typeof(FlowDocumentScrollViewer), "IsInactiveSelectionHighlightEnabled");
        public static readonly Lazy<DependencyProperty> FlowDocumentPageViewer_IsInactiveSelectionHighlightEnabled = GetProperty(typeof(FlowDocumentPageViewer), "IsInactiveSelectionHighlightEnabled");
        public static readonly Lazy<DependencyProperty> PasswordBox_IsInactiveSelectionHighlightEnabled = GetProperty(typeof(PasswordBox), "IsInactiveSelectionHighlightEnabled");
        public static readonly Lazy<DependencyProperty> MenuBase_UsesItemContainerTemplate = GetProperty(typeof(MenuBase), "UsesItemContainerTemplate");
        public static readonly Lazy<DependencyProperty> StatusBar_UsesItemContainerTemplate = GetProperty(typeof(StatusBar), "UsesItemContainerTemplate");
        public static readonly Lazy<DependencyProperty> MenuItem_UsesItemContainerTemplate = GetProperty(typeof(MenuItem), "UsesItemContainerTemplate");
        public static readonly Lazy<DependencyProperty> ComboBox_ShouldPreserveUserEnteredPrefix = GetProperty(typeof(ComboBox), "ShouldPreserveUserEnteredPrefix");
        public static readonly Lazy<DependencyProperty> DataGrid_NewItemMargin = GetProperty(typeof(DataGrid), "NewItemMargin");
        public static readonly Lazy<DependencyProperty> DataGridRow_IsNewItem = GetProperty(typeof(DataGridRow), "IsNewItem");
        public static readonly Lazy<DependencyProperty> TextBoxBase_IsSelectionActive = GetProperty(typeof(TextBoxBase), "IsSelectionActive");
    }
}
