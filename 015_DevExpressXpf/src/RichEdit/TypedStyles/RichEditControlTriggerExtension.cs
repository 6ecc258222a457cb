/*
 * Exposes the RichEditControl dependency properties as typed CLR properties on a control trigger
 * extension, so a XAML trigger can set the editor's options, view, scrolling, ruler and service
 * objects by name. Each property is a two-line pass-through. The getter calls the base GetValue
 * with the control's property key, the expected value type and RichEditControl as owner type. The
 * setter hands the value to the base SetValue under the same key. No member keeps its own field,
 * so all values are held behind those base calls.
 */
using System.Collections.ObjectModel;
using System.Windows.Markup;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.RichEdit.Menu;
using DevExpress.Office;
using DevExpress.XtraSpellChecker;
using DevExpress.XtraRichEdit;
using System.Windows.Media;
using DevExpress.Xpf.RichEdit.Controls.Internal;
using System.Windows.Controls.Primitives;
using DevExpress.XtraRichEdit.Internal;
using DevExpress.Xpf.Ribbon;
using DevExpress.Xpf.Bars;

namespace DevExpress.Xpf.RichEdit.TypedStyles {
    /// <summary>
    /// Does not name a target type in one place; instead every getter passes
    /// typeof(RichEditControl) itself, so a new wrapper must repeat that argument along with a
    /// matching property key.
    /// </summary>
    public class RichEditControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        /// <summary>
        /// The DXTypedStyleDescription arguments repeat the control type and the member name as a
        /// string. Nothing in this class checks that string against the property name, so a rename
        /// must update both by hand.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "ActiveViewType")]
        [Category("Options")]
        public RichEditViewType ActiveViewType {
            // The getter passes the key, the value type as type argument and the owner type. The
            // setter passes only key and value, so the owner type appears on reads alone.
            get { return GetValue<RichEditViewType>(RichEditControl.ActiveViewTypeProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ActiveViewTypeProperty, value); }
        }
        /// <summary>
        /// Category("Options") groups this entry with the other option objects in a designer
        /// property grid. Attribute order on a member has no effect; ActiveViewType lists the same
        /// two attributes the other way round.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "AuthenticationOptions")]
        public DXRichEditAuthenticationOptions AuthenticationOptions {
            // The setter stores the whole options object as one value for the key. Single settings
            // inside it cannot be reached through this wrapper.
            get { return GetValue<DXRichEditAuthenticationOptions>(RichEditControl.AuthenticationOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.AuthenticationOptionsProperty, value); }
        }
        /// <summary>
        /// Has no Category attribute, so a property grid lists it under its default category rather
        /// than under Options.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "AutoBackground")]
        public SolidColorBrush AutoBackground {
            get { return GetValue<SolidColorBrush>(RichEditControl.AutoBackgroundProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.AutoBackgroundProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "AutoCorrectOptions")]
        public DXRichEditAutoCorrectOptions AutoCorrectOptions {
            get { return GetValue<DXRichEditAutoCorrectOptions>(RichEditControl.AutoCorrectOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.AutoCorrectOptionsProperty, value); }
        }
        /// <summary>
        /// AutoForeground and AutoBackground share the SolidColorBrush type but use separate keys,
        /// so setting one leaves the other as it was.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "AutoForeground")]
        public SolidColorBrush AutoForeground {
            get { return GetValue<SolidColorBrush>(RichEditControl.AutoForegroundProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.AutoForegroundProperty, value); }
        }
        /// <summary>
        /// Takes a BarManager instance rather than a flag or an options object; the trigger stores
        /// that object reference under BarManagerProperty, the same shape Ribbon uses further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "BarManager")]
        public BarManager BarManager {
            get { return GetValue<BarManager>(RichEditControl.BarManagerProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.BarManagerProperty, value); }
        }
        /// <summary>
        /// Like every options wrapper here, the value type on the getter matches the property's
        /// declared type exactly, since GetValue&lt;T&gt; decides the type handed back.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "BehaviorOptions")]
        public DXRichEditBehaviorOptions BehaviorOptions {
            get { return GetValue<DXRichEditBehaviorOptions>(RichEditControl.BehaviorOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.BehaviorOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "BookmarkOptions")]
        public DXRichEditBookmarkOptions BookmarkOptions {
            get { return GetValue<DXRichEditBookmarkOptions>(RichEditControl.BookmarkOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.BookmarkOptionsProperty, value); }
        }
        /// <summary>
        /// The property name differs from its type name DXRichEditDataFormatOptions. The
        /// description string and the property key both follow the property name
        /// ClipboardFormatOptions, not the type.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "ClipboardFormatOptions")]
        public DXRichEditDataFormatOptions ClipboardFormatOptions {
            get { return GetValue<DXRichEditDataFormatOptions>(RichEditControl.ClipboardFormatOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ClipboardFormatOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControl), "CommandBarStyle")]
        public CommandBarStyle CommandBarStyle {
            get { return GetValue<CommandBarStyle>(RichEditControl.CommandBarStyleProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CommandBarStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControl), "CommandProvider")]
        public CommandProvider CommandProvider {
            get { return GetValue<CommandProvider>(RichEditControl.CommandProviderProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CommandProviderProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "CommentOptions")]
        public DXRichEditCommentOptions CommentOptions {
            get { return GetValue<DXRichEditCommentOptions>(RichEditControl.CommentOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CommentOptionsProperty, value); }
        }
        /// <summary>
        /// Content and DocumentSource are distinct keys. Setting both in one trigger writes two
        /// separate entries, and this class neither orders nor reconciles them.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "Content")]
        public RichEditDocumentContent Content {
            get { return GetValue<RichEditDocumentContent>(RichEditControl.ContentProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ContentProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "CopyPasteOptions")]
        public DXRichEditCopyPasteOptions CopyPasteOptions {
            get { return GetValue<DXRichEditCopyPasteOptions>(RichEditControl.CopyPasteOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CopyPasteOptionsProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides this member from property grids and EditorBrowsable(Never) hides
        /// it from code completion, yet it stays public and can still be set from XAML.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(RichEditControl), "CornerBoxVisibility")]
        public Visibility CornerBoxVisibility {
            get { return GetValue<Visibility>(RichEditControl.CornerBoxVisibilityProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CornerBoxVisibilityProperty, value); }
        }
        /// <summary>
        /// The capabilities object is kept as one value; the trigger does not look inside it.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "DocumentCapabilitiesOptions")]
        public DXRichEditDocumentCapabilitiesOptions DocumentCapabilitiesOptions {
            get { return GetValue<DXRichEditDocumentCapabilitiesOptions>(RichEditControl.DocumentCapabilitiesOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.DocumentCapabilitiesOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "DocumentLoader")]
        public IRichEditDocumentLoader DocumentLoader {
            // Typed as an interface, so any IRichEditDocumentLoader implementation can be stored
            // here, and the getter returns it through that interface type.
            get { return GetValue<IRichEditDocumentLoader>(RichEditControl.DocumentLoaderProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.DocumentLoaderProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "DocumentSaveOptions")]
        public DXRichEditDocumentSaveOptions DocumentSaveOptions {
            get { return GetValue<DXRichEditDocumentSaveOptions>(RichEditControl.DocumentSaveOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.DocumentSaveOptionsProperty, value); }
        }
        /// <summary>
        /// The getter requests object, so no narrower type is imposed at this level and readers
        /// must cast the result themselves.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "DocumentSource")]
        public object DocumentSource {
            get { return GetValue<object>(RichEditControl.DocumentSourceProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.DocumentSourceProperty, value); }
        }
        /// <summary>
        /// As with ClipboardFormatOptions, the type DXRichEditDocumentExportOptions carries a
        /// longer name than the property; the key and description follow ExportOptions.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "ExportOptions")]
        public DXRichEditDocumentExportOptions ExportOptions {
            get { return GetValue<DXRichEditDocumentExportOptions>(RichEditControl.ExportOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ExportOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "FieldOptions")]
        public DXRichEditFieldOptions FieldOptions {
            get { return GetValue<DXRichEditFieldOptions>(RichEditControl.FieldOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.FieldOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "FormattingMarkVisibilityOptions")]
        public DXRichEditFormattingMarkVisibilityOptions FormattingMarkVisibilityOptions {
            get { return GetValue<DXRichEditFormattingMarkVisibilityOptions>(RichEditControl.FormattingMarkVisibilityOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.FormattingMarkVisibilityOptionsProperty, value); }
        }
        /// <summary>
        /// A plain bool key with no designer attributes, so it is listed and completed like an
        /// ordinary public member.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "HandleWindowClose")]
        public bool HandleWindowClose {
            get { return GetValue<bool>(RichEditControl.HandleWindowCloseProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HandleWindowCloseProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "HorizontalRulerOptions")]
        public DXRichEditHorizontalRulerOptions HorizontalRulerOptions {
            get { return GetValue<DXRichEditHorizontalRulerOptions>(RichEditControl.HorizontalRulerOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HorizontalRulerOptionsProperty, value); }
        }
        /// <summary>
        /// Hidden in the same way as CornerBoxVisibility. It sits beside HorizontalRulerOptions as
        /// a second, separately stored key of type Visibility.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(RichEditControl), "HorizontalRulerVisibility")]
        public Visibility HorizontalRulerVisibility {
            get { return GetValue<Visibility>(RichEditControl.HorizontalRulerVisibilityProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HorizontalRulerVisibilityProperty, value); }
        }
        /// <summary>
        /// Unlike the ruler visibility wrappers, this Visibility property has neither Browsable nor
        /// EditorBrowsable attributes, so designers and code completion both still show it.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "HorizontalScrollBarVisibility")]
        public Visibility HorizontalScrollBarVisibility {
            get { return GetValue<Visibility>(RichEditControl.HorizontalScrollBarVisibilityProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HorizontalScrollBarVisibilityProperty, value); }
        }
        /// <summary>
        /// Typed as long, and the getter's type argument is long as well. Changing one without the
        /// other would make GetValue&lt;T&gt; produce a value of a different type than the property
        /// returns.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "HorizontalScrollValue")]
        public long HorizontalScrollValue {
            get { return GetValue<long>(RichEditControl.HorizontalScrollValueProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HorizontalScrollValueProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "HyperlinkOptions")]
        public DXRichEditHyperlinkOptions HyperlinkOptions {
            get { return GetValue<DXRichEditHyperlinkOptions>(RichEditControl.HyperlinkOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HyperlinkOptionsProperty, value); }
        }
        /// <summary>
        /// The type is named DXRichEditDocumentImportOptions, while the key and description use
        /// ImportOptions.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "ImportOptions")]
        public DXRichEditDocumentImportOptions ImportOptions {
            get { return GetValue<DXRichEditDocumentImportOptions>(RichEditControl.ImportOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ImportOptionsProperty, value); }
        }
        /// <summary>
        /// Stored independently of ReadOnly and ShowCaretInReadOnly; this class does not relate the
        /// three keys, so a trigger may set any mix of them.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "IsCaretVisible")]
        public bool IsCaretVisible {
            get { return GetValue<bool>(RichEditControl.IsCaretVisibleProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.IsCaretVisibleProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "LayoutOptions")]
        public DXRichEditLayoutOptions LayoutOptions {
            get { return GetValue<DXRichEditLayoutOptions>(RichEditControl.LayoutOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.LayoutOptionsProperty, value); }
        }
        /// <summary>
        /// LayoutUnit (DocumentLayoutUnit, hidden) and Unit (DocumentUnit, in Options) are
        /// different keys of different types. Setting one leaves the other untouched here.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(RichEditControl), "LayoutUnit")]
        public DocumentLayoutUnit LayoutUnit {
            get { return GetValue<DocumentLayoutUnit>(RichEditControl.LayoutUnitProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.LayoutUnitProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "MailMergeOptions")]
        public DXRichEditMailMergeOptions MailMergeOptions {
            get { return GetValue<DXRichEditMailMergeOptions>(RichEditControl.MailMergeOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.MailMergeOptionsProperty, value); }
        }
        /// <summary>
        /// The setter takes a whole ObservableCollection, so a trigger supplies the collection as
        /// the single value for this key rather than adding items one by one.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "MenuCustomizations")]
        public ObservableCollection<RichEditMenuCustomization> MenuCustomizations {
            get { return GetValue<ObservableCollection<RichEditMenuCustomization>>(RichEditControl.MenuCustomizationsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.MenuCustomizationsProperty, value); }
        }
        /// <summary>
        /// Hidden from property grids but still placed in Options. Unlike CornerBoxVisibility it
        /// lacks EditorBrowsable(Never), so code completion still offers it.
        /// </summary>
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "Modified")]
        public bool Modified {
            get { return GetValue<bool>(RichEditControl.ModifiedProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ModifiedProperty, value); }
        }
        /// <summary>
        /// Has the same attribute set as Modified: hidden from property grids, offered by code
        /// completion and settable like any other key.
        /// </summary>
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "Overtype")]
        public bool Overtype {
            get { return GetValue<bool>(RichEditControl.OvertypeProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.OvertypeProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "PrintingOptions")]
        public DXRichEditPrintingOptions PrintingOptions {
            get { return GetValue<DXRichEditPrintingOptions>(RichEditControl.PrintingOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.PrintingOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "RangePermissionOptions")]
        public DXRichEditRangePermissionOptions RangePermissionOptions {
            get { return GetValue<DXRichEditRangePermissionOptions>(RichEditControl.RangePermissionOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.RangePermissionOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "ReadOnly")]
        public bool ReadOnly {
            get { return GetValue<bool>(RichEditControl.ReadOnlyProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ReadOnlyProperty, value); }
        }
        /// <summary>
        /// Holds a RibbonControl instance; Ribbon and BarManager are separate keys, so a trigger
        /// may set either or both.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "Ribbon")]
        public RibbonControl Ribbon {
            get { return GetValue<RibbonControl>(RichEditControl.RibbonProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.RibbonProperty, value); }
        }
        /// <summary>
        /// The key and description use SearchOptions, while the type is
        /// DXRichEditDocumentSearchOptions.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "SearchOptions")]
        public DXRichEditDocumentSearchOptions SearchOptions {
            get { return GetValue<DXRichEditDocumentSearchOptions>(RichEditControl.SearchOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.SearchOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControl), "ShowBorder")]
        public bool ShowBorder {
            get { return GetValue<bool>(RichEditControl.ShowBorderProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ShowBorderProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "ShowCaretInReadOnly")]
        public bool ShowCaretInReadOnly {
            get { return GetValue<bool>(RichEditControl.ShowCaretInReadOnlyProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ShowCaretInReadOnlyProperty, value); }
        }
        /// <summary>
        /// ShowHoverMenu and HoverMenuCalculator are separate keys. A bool set here does not touch
        /// the calculator object stored further down.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "ShowHoverMenu")]
        public bool ShowHoverMenu {
            get { return GetValue<bool>(RichEditControl.ShowHoverMenuProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ShowHoverMenuProperty, value); }
        }
        /// <summary>
        /// ShowReviewingPane and UseBuiltInReviewingPane are two independent bool keys; this class
        /// stores both without linking them.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "ShowReviewingPane")]
        public bool ShowReviewingPane {
            get { return GetValue<bool>(RichEditControl.ShowReviewingPaneProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.ShowReviewingPaneProperty, value); }
        }
        /// <summary>
        /// Holds an ISpellChecker service through its interface type. SpellCheckerOptions below is
        /// its own key, so setting the checker leaves that options entry as it was.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "SpellChecker")]
        public ISpellChecker SpellChecker {
            get { return GetValue<ISpellChecker>(RichEditControl.SpellCheckerProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.SpellCheckerProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "SpellCheckerOptions")]
        public DXRichEditSpellCheckerOptions SpellCheckerOptions {
            get { return GetValue<DXRichEditSpellCheckerOptions>(RichEditControl.SpellCheckerOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.SpellCheckerOptionsProperty, value); }
        }
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "TableOptions")]
        public DXRichEditTableOptions TableOptions {
            get { return GetValue<DXRichEditTableOptions>(RichEditControl.TableOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.TableOptionsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControl), "Unit")]
        [Category("Options")]
        public DocumentUnit Unit {
            get { return GetValue<DocumentUnit>(RichEditControl.UnitProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.UnitProperty, value); }
        }
        [DXTypedStyleDescription(typeof(RichEditControl), "UseBuiltInReviewingPane")]
        public bool UseBuiltInReviewingPane {
            get { return GetValue<bool>(RichEditControl.UseBuiltInReviewingPaneProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.UseBuiltInReviewingPaneProperty, value); }
        }
        /// <summary>
        /// A plain bool with no Category, so a property grid lists it under its default category.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "UseDeferredDataBindingNotifications")]
        public bool UseDeferredDataBindingNotifications {
            get { return GetValue<bool>(RichEditControl.UseDeferredDataBindingNotificationsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.UseDeferredDataBindingNotificationsProperty, value); }
        }
        /// <summary>
        /// Pairs with HorizontalRulerOptions: the same options pattern and category, but its own
        /// key and type.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "VerticalRulerOptions")]
        public DXRichEditVerticalRulerOptions VerticalRulerOptions {
            get { return GetValue<DXRichEditVerticalRulerOptions>(RichEditControl.VerticalRulerOptionsProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.VerticalRulerOptionsProperty, value); }
        }
        /// <summary>
        /// Mirrors HorizontalRulerVisibility, with the same attributes and hidden from both grids
        /// and code completion.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(RichEditControl), "VerticalRulerVisibility")]
        public Visibility VerticalRulerVisibility {
            get { return GetValue<Visibility>(RichEditControl.VerticalRulerVisibilityProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.VerticalRulerVisibilityProperty, value); }
        }
        /// <summary>
        /// Mirrors HorizontalScrollBarVisibility: no hiding attributes and no category.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "VerticalScrollBarVisibility")]
        public Visibility VerticalScrollBarVisibility {
            get { return GetValue<Visibility>(RichEditControl.VerticalScrollBarVisibilityProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.VerticalScrollBarVisibilityProperty, value); }
        }
        /// <summary>
        /// Typed as long like HorizontalScrollValue, and the getter's type argument must stay long
        /// to match.
        /// </summary>
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "VerticalScrollValue")]
        public long VerticalScrollValue {
            get { return GetValue<long>(RichEditControl.VerticalScrollValueProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.VerticalScrollValueProperty, value); }
        }
        /// <summary>
        /// Uses RichEditControl as both the value type and the owner type, so the key refers back
        /// to the control's own type. It carries no Category attribute.
        /// </summary>
        [DXTypedStyleDescription(typeof(RichEditControl), "RichEdit")]
        public RichEditControl RichEdit {
            get { return GetValue<RichEditControl>(RichEditControl.RichEditProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.RichEditProperty, value); }
        }
        /// <summary>
        /// CanRedo and CanUndo get setters like every other wrapper here; nothing in this class
        /// limits which keys may be written.
        /// </summary>
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "CanRedo")]
        public bool CanRedo {
            get { return GetValue<bool>(RichEditControl.CanRedoProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CanRedoProperty, value); }
        }
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "CanUndo")]
        public bool CanUndo {
            get { return GetValue<bool>(RichEditControl.CanUndoProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.CanUndoProperty, value); }
        }
        /// <summary>
        /// Takes a ScrollBar element. VerticalScrollBar uses the same type, but the two read and
        /// write different keys.
        /// </summary>
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "HorizontalScrollBar")]
        public ScrollBar HorizontalScrollBar {
            get { return GetValue<ScrollBar>(RichEditControl.HorizontalScrollBarProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HorizontalScrollBarProperty, value); }
        }
        /// <summary>
        /// Carries all three designer attributes at once: hidden from property grids and code
        /// completion, yet still given an Options category.
        /// </summary>
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXTypedStyleDescription(typeof(RichEditControl), "HoverMenuCalculator")]
        [Category("Options")]
        public HoverMenuCalculator HoverMenuCalculator {
            get { return GetValue<HoverMenuCalculator>(RichEditControl.HoverMenuCalculatorProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.HoverMenuCalculatorProperty, value); }
        }
        /// <summary>
        /// Hidden from property grids only; code completion still lists it because there is no
        /// EditorBrowsable attribute.
        /// </summary>
        [Browsable(false)]
        [Category("Options")]
        [DXTypedStyleDescription(typeof(RichEditControl), "KeyCodeConverter")]
        public KeyCodeConverter KeyCodeConverter {
            get { return GetValue<KeyCodeConverter>(RichEditControl.KeyCodeConverterProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.KeyCodeConverterProperty, value); }
        }
        /// <summary>
        /// Matches HorizontalScrollBar except for attribute order, which has no effect. Both are
        /// hidden from property grids but still offered by code completion.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(RichEditControl), "VerticalScrollBar")]
        [Category("Options")]
        public ScrollBar VerticalScrollBar {
            get { return GetValue<ScrollBar>(RichEditControl.VerticalScrollBarProperty, typeof(RichEditControl)); }
            set { SetValue(RichEditControl.VerticalScrollBarProperty, value); }
        }
    }
}
