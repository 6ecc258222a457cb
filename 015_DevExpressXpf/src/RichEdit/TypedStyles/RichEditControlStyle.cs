/*
 * Exposes the dependency properties of RichEditControl as strongly typed CLR properties on a style
 * object, so a style can set control values with types the compiler checks. Every control property
 * gets two members. The plain member reads through GetValue<T>, passing the control's static
 * property field and typeof(RichEditControl), and writes through SetValue with that same field.
 * The "_Source" twin stores a MarkupExtension for the same field through GetSource_ and SetSource.
 * The class declares no fields of its own. All stored state is reached through those four
 * inherited calls, and GetTargetType names the control type the style applies to.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Interop;
using System.Windows.Media;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls.Primitives;

using System.Windows.Media.Animation;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.RichEdit.TypedStyles {
	/// <summary>
	/// Declares one pair of members per RichEditControl property. The typed member and its _Source
	/// twin pass the same static property field, so a plain value and a markup extension given for
	/// one name address the same key. To add a property, copy both members, the same attribute list
	/// on each and the same field reference. The attribute string must also be edited by hand.
	/// </summary>
	public class RichEditControlStyle : ControlStyle {
		/// <summary>
		/// Returns the control type this style targets. Every getter below also passes
		/// typeof(RichEditControl) to GetValue&lt;T&gt;, so changing the target here without
		/// changing those arguments would leave the two out of step.
		/// </summary>
		protected override Type GetTargetType() { return typeof(RichEditControl); }
		
		#region Properties
		
		// ActiveViewType
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ActiveViewType")]
		public DevExpress.XtraRichEdit.RichEditViewType ActiveViewType { get { return GetValue<DevExpress.XtraRichEdit.RichEditViewType>(RichEditControl.ActiveViewTypeProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ActiveViewTypeProperty, value); } }
		/// <summary>
		/// ActiveViewType_Source accepts any MarkupExtension, such as a Binding or a
		/// DynamicResourceExtension, in place of a fixed RichEditViewType value. Both members use
		/// ActiveViewTypeProperty, and both carry Category("Options"), so a property grid shows
		/// them in the same group.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ActiveViewType")]
		public System.Windows.Markup.MarkupExtension ActiveViewType_Source { get { return GetSource_(RichEditControl.ActiveViewTypeProperty); } set { SetSource(RichEditControl.ActiveViewTypeProperty, value); } }

		// AuthenticationOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AuthenticationOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditAuthenticationOptions AuthenticationOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditAuthenticationOptions>(RichEditControl.AuthenticationOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.AuthenticationOptionsProperty, value); } }
		/// <summary>
		/// The typed member accepts only a DXRichEditAuthenticationOptions object at compile time.
		/// This twin drops that check and takes any MarkupExtension for
		/// AuthenticationOptionsProperty, so the compiler cannot see what type the extension will
		/// produce.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AuthenticationOptions")]
		public System.Windows.Markup.MarkupExtension AuthenticationOptions_Source { get { return GetSource_(RichEditControl.AuthenticationOptionsProperty); } set { SetSource(RichEditControl.AuthenticationOptionsProperty, value); } }

		// AutoBackground
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoBackground")]
		public System.Windows.Media.SolidColorBrush AutoBackground { get { return GetValue<System.Windows.Media.SolidColorBrush>(RichEditControl.AutoBackgroundProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.AutoBackgroundProperty, value); } }
		/// <summary>
		/// AutoBackground is typed as SolidColorBrush, so code can assign only a solid brush
		/// through it, and a gradient or image brush will not compile. Neither member of this pair
		/// has a Category attribute, so a property grid does not place it in the Options group with
		/// the option objects.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoBackground")]
		public System.Windows.Markup.MarkupExtension AutoBackground_Source { get { return GetSource_(RichEditControl.AutoBackgroundProperty); } set { SetSource(RichEditControl.AutoBackgroundProperty, value); } }

		// AutoCorrectOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoCorrectOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditAutoCorrectOptions AutoCorrectOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditAutoCorrectOptions>(RichEditControl.AutoCorrectOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.AutoCorrectOptionsProperty, value); } }
		/// <summary>
		/// Example: assigning AutoCorrectOptions_Source = new DynamicResourceExtension(key) hands
		/// that extension to SetSource under AutoCorrectOptionsProperty. Reading AutoCorrectOptions
		/// calls GetValue&lt;DXRichEditAutoCorrectOptions&gt; with the same field and
		/// typeof(RichEditControl).
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoCorrectOptions")]
		public System.Windows.Markup.MarkupExtension AutoCorrectOptions_Source { get { return GetSource_(RichEditControl.AutoCorrectOptionsProperty); } set { SetSource(RichEditControl.AutoCorrectOptionsProperty, value); } }

		// AutoForeground
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoForeground")]
		public System.Windows.Media.SolidColorBrush AutoForeground { get { return GetValue<System.Windows.Media.SolidColorBrush>(RichEditControl.AutoForegroundProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.AutoForegroundProperty, value); } }
		/// <summary>
		/// Mirrors the AutoBackground pair: a SolidColorBrush value keyed by AutoForegroundProperty
		/// and a markup-extension twin, neither tagged with a Category. Only solid brushes can be
		/// assigned through the typed member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "AutoForeground")]
		public System.Windows.Markup.MarkupExtension AutoForeground_Source { get { return GetSource_(RichEditControl.AutoForegroundProperty); } set { SetSource(RichEditControl.AutoForegroundProperty, value); } }

		// BarManager
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BarManager")]
		public DevExpress.Xpf.Bars.BarManager BarManager { get { return GetValue<DevExpress.Xpf.Bars.BarManager>(RichEditControl.BarManagerProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.BarManagerProperty, value); } }
		/// <summary>
		/// BarManager holds a reference to a DevExpress.Xpf.Bars.BarManager object rather than a
		/// simple value. The source twin lets that reference come from a binding or a resource
		/// lookup instead of an instance created in code.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BarManager")]
		public System.Windows.Markup.MarkupExtension BarManager_Source { get { return GetSource_(RichEditControl.BarManagerProperty); } set { SetSource(RichEditControl.BarManagerProperty, value); } }

		// BehaviorOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BehaviorOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditBehaviorOptions BehaviorOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditBehaviorOptions>(RichEditControl.BehaviorOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.BehaviorOptionsProperty, value); } }
		/// <summary>
		/// BehaviorOptions is one of the option-object pairs tagged Category("Options"). The
		/// declared property type and the getter's type argument are both
		/// DXRichEditBehaviorOptions, so change them together if the type ever changes.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BehaviorOptions")]
		public System.Windows.Markup.MarkupExtension BehaviorOptions_Source { get { return GetSource_(RichEditControl.BehaviorOptionsProperty); } set { SetSource(RichEditControl.BehaviorOptionsProperty, value); } }

		// BookmarkOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BookmarkOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditBookmarkOptions BookmarkOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditBookmarkOptions>(RichEditControl.BookmarkOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.BookmarkOptionsProperty, value); } }
		/// <summary>
		/// The description attribute names the control type and the literal string
		/// "BookmarkOptions". The compiler does not tie that string to the member, so renaming the
		/// property means editing it by hand in both attribute lists.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "BookmarkOptions")]
		public System.Windows.Markup.MarkupExtension BookmarkOptions_Source { get { return GetSource_(RichEditControl.BookmarkOptionsProperty); } set { SetSource(RichEditControl.BookmarkOptionsProperty, value); } }

		// ClipboardFormatOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ClipboardFormatOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDataFormatOptions ClipboardFormatOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDataFormatOptions>(RichEditControl.ClipboardFormatOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ClipboardFormatOptionsProperty, value); } }
		/// <summary>
		/// The member is named ClipboardFormatOptions, but its type is DXRichEditDataFormatOptions.
		/// Both members use ClipboardFormatOptionsProperty, so the key comes from the property
		/// field and not from the type name.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ClipboardFormatOptions")]
		public System.Windows.Markup.MarkupExtension ClipboardFormatOptions_Source { get { return GetSource_(RichEditControl.ClipboardFormatOptionsProperty); } set { SetSource(RichEditControl.ClipboardFormatOptionsProperty, value); } }

		// CommandBarStyle
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommandBarStyle")]
		public DevExpress.Xpf.RichEdit.CommandBarStyle CommandBarStyle { get { return GetValue<DevExpress.Xpf.RichEdit.CommandBarStyle>(RichEditControl.CommandBarStyleProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.CommandBarStyleProperty, value); } }
		/// <summary>
		/// Here the property name and its type name are the same word. Both members still reach the
		/// control only through CommandBarStyleProperty, and the type is written with its full
		/// namespace, as it is for every property in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommandBarStyle")]
		public System.Windows.Markup.MarkupExtension CommandBarStyle_Source { get { return GetSource_(RichEditControl.CommandBarStyleProperty); } set { SetSource(RichEditControl.CommandBarStyleProperty, value); } }

		// CommandProvider
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommandProvider")]
		public DevExpress.Xpf.RichEdit.CommandProvider CommandProvider { get { return GetValue<DevExpress.Xpf.RichEdit.CommandProvider>(RichEditControl.CommandProviderProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.CommandProviderProperty, value); } }
		/// <summary>
		/// CommandProvider also shares its name with its type. Assigning a CommandProvider object
		/// passes it to SetValue as given, and the source twin stores a markup extension under
		/// CommandProviderProperty instead.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommandProvider")]
		public System.Windows.Markup.MarkupExtension CommandProvider_Source { get { return GetSource_(RichEditControl.CommandProviderProperty); } set { SetSource(RichEditControl.CommandProviderProperty, value); } }

		// CommentOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommentOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditCommentOptions CommentOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditCommentOptions>(RichEditControl.CommentOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.CommentOptionsProperty, value); } }
		/// <summary>
		/// Both CommentOptions members carry Category("Options"). Keeping the attribute lists
		/// identical within a pair keeps the typed member and its twin in the same property-grid
		/// group.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CommentOptions")]
		public System.Windows.Markup.MarkupExtension CommentOptions_Source { get { return GetSource_(RichEditControl.CommentOptionsProperty); } set { SetSource(RichEditControl.CommentOptionsProperty, value); } }

		// Content
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Content")]
		public DevExpress.Xpf.RichEdit.RichEditDocumentContent Content { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditDocumentContent>(RichEditControl.ContentProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ContentProperty, value); } }
		/// <summary>
		/// Content is typed RichEditDocumentContent and read through
		/// GetValue&lt;RichEditDocumentContent&gt; using RichEditControl.ContentProperty. The
		/// _Source twin lets the content come from a binding or a resource rather than an object
		/// assigned in code.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Content")]
		public System.Windows.Markup.MarkupExtension Content_Source { get { return GetSource_(RichEditControl.ContentProperty); } set { SetSource(RichEditControl.ContentProperty, value); } }

		// CopyPasteOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CopyPasteOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditCopyPasteOptions CopyPasteOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditCopyPasteOptions>(RichEditControl.CopyPasteOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.CopyPasteOptionsProperty, value); } }
		/// <summary>
		/// CopyPasteOptions follows the option-object pattern: a typed DXRichEditCopyPasteOptions
		/// member and a markup-extension twin, both keyed by CopyPasteOptionsProperty and grouped
		/// under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CopyPasteOptions")]
		public System.Windows.Markup.MarkupExtension CopyPasteOptions_Source { get { return GetSource_(RichEditControl.CopyPasteOptionsProperty); } set { SetSource(RichEditControl.CopyPasteOptionsProperty, value); } }

		// CornerBoxVisibility
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CornerBoxVisibility")]
		public System.Windows.Visibility CornerBoxVisibility { get { return GetValue<System.Windows.Visibility>(RichEditControl.CornerBoxVisibilityProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.CornerBoxVisibilityProperty, value); } }
		/// <summary>
		/// Both CornerBoxVisibility members carry Browsable(false) and EditorBrowsable(Never),
		/// which hides the pair from property grids and from code completion. Code can still read
		/// and write them. The value is a System.Windows.Visibility: Visible, Hidden or Collapsed.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "CornerBoxVisibility")]
		public System.Windows.Markup.MarkupExtension CornerBoxVisibility_Source { get { return GetSource_(RichEditControl.CornerBoxVisibilityProperty); } set { SetSource(RichEditControl.CornerBoxVisibilityProperty, value); } }

		// DocumentCapabilitiesOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentCapabilitiesOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDocumentCapabilitiesOptions DocumentCapabilitiesOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDocumentCapabilitiesOptions>(RichEditControl.DocumentCapabilitiesOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.DocumentCapabilitiesOptionsProperty, value); } }
		/// <summary>
		/// DocumentCapabilitiesOptions pairs a DXRichEditDocumentCapabilitiesOptions value with a
		/// markup-extension source. Both are keyed by DocumentCapabilitiesOptionsProperty and sit
		/// in the Options category.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentCapabilitiesOptions")]
		public System.Windows.Markup.MarkupExtension DocumentCapabilitiesOptions_Source { get { return GetSource_(RichEditControl.DocumentCapabilitiesOptionsProperty); } set { SetSource(RichEditControl.DocumentCapabilitiesOptionsProperty, value); } }

		// DocumentLoader
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentLoader")]
		public DevExpress.Xpf.RichEdit.IRichEditDocumentLoader DocumentLoader { get { return GetValue<DevExpress.Xpf.RichEdit.IRichEditDocumentLoader>(RichEditControl.DocumentLoaderProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.DocumentLoaderProperty, value); } }
		/// <summary>
		/// DocumentLoader is typed as the interface IRichEditDocumentLoader, so an object of any
		/// class that implements it can be assigned. SpellChecker is the other interface-typed
		/// property in this class.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentLoader")]
		public System.Windows.Markup.MarkupExtension DocumentLoader_Source { get { return GetSource_(RichEditControl.DocumentLoaderProperty); } set { SetSource(RichEditControl.DocumentLoaderProperty, value); } }

		// DocumentSaveOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentSaveOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDocumentSaveOptions DocumentSaveOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDocumentSaveOptions>(RichEditControl.DocumentSaveOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.DocumentSaveOptionsProperty, value); } }
		/// <summary>
		/// DocumentSaveOptions uses DXRichEditDocumentSaveOptions for the typed member. The twin
		/// stores a markup extension under DocumentSaveOptionsProperty, and both members are
		/// grouped under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentSaveOptions")]
		public System.Windows.Markup.MarkupExtension DocumentSaveOptions_Source { get { return GetSource_(RichEditControl.DocumentSaveOptionsProperty); } set { SetSource(RichEditControl.DocumentSaveOptionsProperty, value); } }

		// DocumentSource
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentSource")]
		public object DocumentSource { get { return GetValue<System.Object>(RichEditControl.DocumentSourceProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.DocumentSourceProperty, value); } }
		/// <summary>
		/// DocumentSource is typed object and read with GetValue&lt;System.Object&gt;, so the
		/// compiler accepts any value here, including a string or a boxed number. This class
		/// applies no check to what is assigned.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "DocumentSource")]
		public System.Windows.Markup.MarkupExtension DocumentSource_Source { get { return GetSource_(RichEditControl.DocumentSourceProperty); } set { SetSource(RichEditControl.DocumentSourceProperty, value); } }

		// ExportOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ExportOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDocumentExportOptions ExportOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDocumentExportOptions>(RichEditControl.ExportOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ExportOptionsProperty, value); } }
		/// <summary>
		/// ExportOptions is typed DXRichEditDocumentExportOptions; the word Document appears in the
		/// type but not in the member name. Both members use ExportOptionsProperty and carry
		/// Category("Options").
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ExportOptions")]
		public System.Windows.Markup.MarkupExtension ExportOptions_Source { get { return GetSource_(RichEditControl.ExportOptionsProperty); } set { SetSource(RichEditControl.ExportOptionsProperty, value); } }

		// FieldOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "FieldOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditFieldOptions FieldOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditFieldOptions>(RichEditControl.FieldOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.FieldOptionsProperty, value); } }
		/// <summary>
		/// FieldOptions pairs a DXRichEditFieldOptions value with a markup-extension source. Both
		/// are keyed by FieldOptionsProperty in the Options group.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "FieldOptions")]
		public System.Windows.Markup.MarkupExtension FieldOptions_Source { get { return GetSource_(RichEditControl.FieldOptionsProperty); } set { SetSource(RichEditControl.FieldOptionsProperty, value); } }

		// FormattingMarkVisibilityOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "FormattingMarkVisibilityOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditFormattingMarkVisibilityOptions FormattingMarkVisibilityOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditFormattingMarkVisibilityOptions>(RichEditControl.FormattingMarkVisibilityOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.FormattingMarkVisibilityOptionsProperty, value); } }
		/// <summary>
		/// Despite the word Visibility in its name, FormattingMarkVisibilityOptions holds a
		/// DXRichEditFormattingMarkVisibilityOptions object, not a System.Windows.Visibility value.
		/// Both members use FormattingMarkVisibilityOptionsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "FormattingMarkVisibilityOptions")]
		public System.Windows.Markup.MarkupExtension FormattingMarkVisibilityOptions_Source { get { return GetSource_(RichEditControl.FormattingMarkVisibilityOptionsProperty); } set { SetSource(RichEditControl.FormattingMarkVisibilityOptionsProperty, value); } }

		// HandleWindowClose
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HandleWindowClose")]
		public bool HandleWindowClose { get { return GetValue<System.Boolean>(RichEditControl.HandleWindowCloseProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HandleWindowCloseProperty, value); } }
		/// <summary>
		/// HandleWindowClose is a bool pair without a Category. Assigning false still calls
		/// SetValue with HandleWindowCloseProperty, so an explicit false reaches the style just as
		/// true does.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HandleWindowClose")]
		public System.Windows.Markup.MarkupExtension HandleWindowClose_Source { get { return GetSource_(RichEditControl.HandleWindowCloseProperty); } set { SetSource(RichEditControl.HandleWindowCloseProperty, value); } }

		// HorizontalRulerOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalRulerOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditHorizontalRulerOptions HorizontalRulerOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditHorizontalRulerOptions>(RichEditControl.HorizontalRulerOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HorizontalRulerOptionsProperty, value); } }
		/// <summary>
		/// HorizontalRulerOptions holds an options object, while HorizontalRulerVisibility holds a
		/// plain Visibility value. They are separate control properties with separate keys, and
		/// this class does not link them.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalRulerOptions")]
		public System.Windows.Markup.MarkupExtension HorizontalRulerOptions_Source { get { return GetSource_(RichEditControl.HorizontalRulerOptionsProperty); } set { SetSource(RichEditControl.HorizontalRulerOptionsProperty, value); } }

		// HorizontalRulerVisibility
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalRulerVisibility")]
		public System.Windows.Visibility HorizontalRulerVisibility { get { return GetValue<System.Windows.Visibility>(RichEditControl.HorizontalRulerVisibilityProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HorizontalRulerVisibilityProperty, value); } }
		/// <summary>
		/// HorizontalRulerVisibility is hidden from property grids and code completion by
		/// Browsable(false) and EditorBrowsable(Never) on both members. It still reads and writes
		/// HorizontalRulerVisibilityProperty like any other pair.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalRulerVisibility")]
		public System.Windows.Markup.MarkupExtension HorizontalRulerVisibility_Source { get { return GetSource_(RichEditControl.HorizontalRulerVisibilityProperty); } set { SetSource(RichEditControl.HorizontalRulerVisibilityProperty, value); } }

		// HorizontalScrollBarVisibility
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalScrollBarVisibility")]
		public System.Windows.Visibility HorizontalScrollBarVisibility { get { return GetValue<System.Windows.Visibility>(RichEditControl.HorizontalScrollBarVisibilityProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HorizontalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// HorizontalScrollBarVisibility is typed System.Windows.Visibility, not
		/// ScrollBarVisibility. Its values are Visible, Hidden and Collapsed, with no Auto member.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalScrollBarVisibility")]
		public System.Windows.Markup.MarkupExtension HorizontalScrollBarVisibility_Source { get { return GetSource_(RichEditControl.HorizontalScrollBarVisibilityProperty); } set { SetSource(RichEditControl.HorizontalScrollBarVisibilityProperty, value); } }

		// HorizontalScrollValue
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalScrollValue")]
		public long HorizontalScrollValue { get { return GetValue<System.Int64>(RichEditControl.HorizontalScrollValueProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HorizontalScrollValueProperty, value); } }
		/// <summary>
		/// HorizontalScrollValue is a long read with GetValue&lt;System.Int64&gt;. Assigning an int
		/// such as 100 compiles through implicit widening, while a double needs an explicit cast.
		/// The twin takes a markup extension for HorizontalScrollValueProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HorizontalScrollValue")]
		public System.Windows.Markup.MarkupExtension HorizontalScrollValue_Source { get { return GetSource_(RichEditControl.HorizontalScrollValueProperty); } set { SetSource(RichEditControl.HorizontalScrollValueProperty, value); } }

		// HyperlinkOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HyperlinkOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditHyperlinkOptions HyperlinkOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditHyperlinkOptions>(RichEditControl.HyperlinkOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.HyperlinkOptionsProperty, value); } }
		/// <summary>
		/// HyperlinkOptions pairs a DXRichEditHyperlinkOptions object with a markup-extension
		/// source. Both members are keyed by HyperlinkOptionsProperty and grouped under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "HyperlinkOptions")]
		public System.Windows.Markup.MarkupExtension HyperlinkOptions_Source { get { return GetSource_(RichEditControl.HyperlinkOptionsProperty); } set { SetSource(RichEditControl.HyperlinkOptionsProperty, value); } }

		// ImportOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ImportOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDocumentImportOptions ImportOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDocumentImportOptions>(RichEditControl.ImportOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ImportOptionsProperty, value); } }
		/// <summary>
		/// ImportOptions is typed DXRichEditDocumentImportOptions and is the counterpart of the
		/// ExportOptions pair. Each of the two uses its own property field.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ImportOptions")]
		public System.Windows.Markup.MarkupExtension ImportOptions_Source { get { return GetSource_(RichEditControl.ImportOptionsProperty); } set { SetSource(RichEditControl.ImportOptionsProperty, value); } }

		// IsCaretVisible
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "IsCaretVisible")]
		public bool IsCaretVisible { get { return GetValue<System.Boolean>(RichEditControl.IsCaretVisibleProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.IsCaretVisibleProperty, value); } }
		/// <summary>
		/// IsCaretVisible is a bool tagged Category("Options"), unlike HandleWindowClose and the
		/// Show* flags, which have no category. Both members use IsCaretVisibleProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "IsCaretVisible")]
		public System.Windows.Markup.MarkupExtension IsCaretVisible_Source { get { return GetSource_(RichEditControl.IsCaretVisibleProperty); } set { SetSource(RichEditControl.IsCaretVisibleProperty, value); } }

		// LayoutOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "LayoutOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditLayoutOptions LayoutOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditLayoutOptions>(RichEditControl.LayoutOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.LayoutOptionsProperty, value); } }
		/// <summary>
		/// LayoutOptions pairs a DXRichEditLayoutOptions value with a markup-extension source, both
		/// keyed by LayoutOptionsProperty and grouped under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "LayoutOptions")]
		public System.Windows.Markup.MarkupExtension LayoutOptions_Source { get { return GetSource_(RichEditControl.LayoutOptionsProperty); } set { SetSource(RichEditControl.LayoutOptionsProperty, value); } }

		// LayoutUnit
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "LayoutUnit")]
		public DevExpress.XtraRichEdit.DocumentLayoutUnit LayoutUnit { get { return GetValue<DevExpress.XtraRichEdit.DocumentLayoutUnit>(RichEditControl.LayoutUnitProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.LayoutUnitProperty, value); } }
		/// <summary>
		/// LayoutUnit is typed DevExpress.XtraRichEdit.DocumentLayoutUnit, which is a different
		/// type from the DevExpress.Office.DocumentUnit used by Unit further down. Both LayoutUnit
		/// members are hidden by Browsable(false) and EditorBrowsable(Never).
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "LayoutUnit")]
		public System.Windows.Markup.MarkupExtension LayoutUnit_Source { get { return GetSource_(RichEditControl.LayoutUnitProperty); } set { SetSource(RichEditControl.LayoutUnitProperty, value); } }

		// MailMergeOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "MailMergeOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditMailMergeOptions MailMergeOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditMailMergeOptions>(RichEditControl.MailMergeOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.MailMergeOptionsProperty, value); } }
		/// <summary>
		/// MailMergeOptions pairs a DXRichEditMailMergeOptions object with a markup-extension
		/// source under MailMergeOptionsProperty, grouped under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "MailMergeOptions")]
		public System.Windows.Markup.MarkupExtension MailMergeOptions_Source { get { return GetSource_(RichEditControl.MailMergeOptionsProperty); } set { SetSource(RichEditControl.MailMergeOptionsProperty, value); } }

		// MenuCustomizations
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "MenuCustomizations")]
		public System.Collections.ObjectModel.ObservableCollection<DevExpress.Xpf.RichEdit.Menu.RichEditMenuCustomization> MenuCustomizations { get { return GetValue<System.Collections.ObjectModel.ObservableCollection<DevExpress.Xpf.RichEdit.Menu.RichEditMenuCustomization>>(RichEditControl.MenuCustomizationsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.MenuCustomizationsProperty, value); } }
		/// <summary>
		/// MenuCustomizations holds an ObservableCollection. Assigning the property passes a whole
		/// collection reference to SetValue, while adding items to the collection the getter
		/// returns does not call SetValue at all.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "MenuCustomizations")]
		public System.Windows.Markup.MarkupExtension MenuCustomizations_Source { get { return GetSource_(RichEditControl.MenuCustomizationsProperty); } set { SetSource(RichEditControl.MenuCustomizationsProperty, value); } }

		// Modified
		[System.ComponentModel.Category("Options"), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Modified")]
		public bool Modified { get { return GetValue<System.Boolean>(RichEditControl.ModifiedProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ModifiedProperty, value); } }
		/// <summary>
		/// Modified carries Browsable(false) but not EditorBrowsable(Never). It is left out of
		/// property grids yet still offered by code completion, and it keeps Category("Options").
		/// </summary>
		[System.ComponentModel.Category("Options"), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Modified")]
		public System.Windows.Markup.MarkupExtension Modified_Source { get { return GetSource_(RichEditControl.ModifiedProperty); } set { SetSource(RichEditControl.ModifiedProperty, value); } }

		// Overtype
		[System.ComponentModel.Category("Options"), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Overtype")]
		public bool Overtype { get { return GetValue<System.Boolean>(RichEditControl.OvertypeProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.OvertypeProperty, value); } }
		/// <summary>
		/// Overtype has the same attribute set as Modified: grouped under Options and hidden only
		/// from property grids. Both members are keyed by OvertypeProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Overtype")]
		public System.Windows.Markup.MarkupExtension Overtype_Source { get { return GetSource_(RichEditControl.OvertypeProperty); } set { SetSource(RichEditControl.OvertypeProperty, value); } }

		// PrintingOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "PrintingOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditPrintingOptions PrintingOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditPrintingOptions>(RichEditControl.PrintingOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.PrintingOptionsProperty, value); } }
		/// <summary>
		/// PrintingOptions pairs a DXRichEditPrintingOptions object with a markup-extension source
		/// under PrintingOptionsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "PrintingOptions")]
		public System.Windows.Markup.MarkupExtension PrintingOptions_Source { get { return GetSource_(RichEditControl.PrintingOptionsProperty); } set { SetSource(RichEditControl.PrintingOptionsProperty, value); } }

		// RangePermissionOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "RangePermissionOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditRangePermissionOptions RangePermissionOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditRangePermissionOptions>(RichEditControl.RangePermissionOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.RangePermissionOptionsProperty, value); } }
		/// <summary>
		/// RangePermissionOptions pairs a DXRichEditRangePermissionOptions value with a
		/// markup-extension source, both keyed by RangePermissionOptionsProperty and grouped under
		/// Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "RangePermissionOptions")]
		public System.Windows.Markup.MarkupExtension RangePermissionOptions_Source { get { return GetSource_(RichEditControl.RangePermissionOptionsProperty); } set { SetSource(RichEditControl.RangePermissionOptionsProperty, value); } }

		// ReadOnly
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ReadOnly")]
		public bool ReadOnly { get { return GetValue<System.Boolean>(RichEditControl.ReadOnlyProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ReadOnlyProperty, value); } }
		/// <summary>
		/// ReadOnly is a bool keyed by ReadOnlyProperty. ShowCaretInReadOnly, further down, is a
		/// separate property, and this class stores each one independently without relating them.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ReadOnly")]
		public System.Windows.Markup.MarkupExtension ReadOnly_Source { get { return GetSource_(RichEditControl.ReadOnlyProperty); } set { SetSource(RichEditControl.ReadOnlyProperty, value); } }

		// Ribbon
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Ribbon")]
		public DevExpress.Xpf.Ribbon.RibbonControl Ribbon { get { return GetValue<DevExpress.Xpf.Ribbon.RibbonControl>(RichEditControl.RibbonProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.RibbonProperty, value); } }
		/// <summary>
		/// Ribbon holds a reference to a RibbonControl, much as BarManager holds a BarManager. The
		/// source twin lets the reference be bound or looked up as a resource.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Ribbon")]
		public System.Windows.Markup.MarkupExtension Ribbon_Source { get { return GetSource_(RichEditControl.RibbonProperty); } set { SetSource(RichEditControl.RibbonProperty, value); } }

		// SearchOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SearchOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditDocumentSearchOptions SearchOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditDocumentSearchOptions>(RichEditControl.SearchOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.SearchOptionsProperty, value); } }
		/// <summary>
		/// SearchOptions is typed DXRichEditDocumentSearchOptions. Both members use
		/// SearchOptionsProperty and carry Category("Options").
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SearchOptions")]
		public System.Windows.Markup.MarkupExtension SearchOptions_Source { get { return GetSource_(RichEditControl.SearchOptionsProperty); } set { SetSource(RichEditControl.SearchOptionsProperty, value); } }

		// ShowBorder
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowBorder")]
		public bool ShowBorder { get { return GetValue<System.Boolean>(RichEditControl.ShowBorderProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ShowBorderProperty, value); } }
		/// <summary>
		/// ShowBorder is a bool pair with no Category, keyed by ShowBorderProperty. The twin
		/// accepts a markup extension such as a Binding in place of a literal true or false.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowBorder")]
		public System.Windows.Markup.MarkupExtension ShowBorder_Source { get { return GetSource_(RichEditControl.ShowBorderProperty); } set { SetSource(RichEditControl.ShowBorderProperty, value); } }

		// ShowCaretInReadOnly
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowCaretInReadOnly")]
		public bool ShowCaretInReadOnly { get { return GetValue<System.Boolean>(RichEditControl.ShowCaretInReadOnlyProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ShowCaretInReadOnlyProperty, value); } }
		/// <summary>
		/// ShowCaretInReadOnly is a bool tagged Category("Options") and keyed by
		/// ShowCaretInReadOnlyProperty, independent of the ReadOnly pair.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowCaretInReadOnly")]
		public System.Windows.Markup.MarkupExtension ShowCaretInReadOnly_Source { get { return GetSource_(RichEditControl.ShowCaretInReadOnlyProperty); } set { SetSource(RichEditControl.ShowCaretInReadOnlyProperty, value); } }

		// ShowHoverMenu
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowHoverMenu")]
		public bool ShowHoverMenu { get { return GetValue<System.Boolean>(RichEditControl.ShowHoverMenuProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ShowHoverMenuProperty, value); } }
		/// <summary>
		/// ShowHoverMenu is a bool pair with no Category, read with GetValue&lt;System.Boolean&gt;
		/// and written through ShowHoverMenuProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowHoverMenu")]
		public System.Windows.Markup.MarkupExtension ShowHoverMenu_Source { get { return GetSource_(RichEditControl.ShowHoverMenuProperty); } set { SetSource(RichEditControl.ShowHoverMenuProperty, value); } }

		// ShowReviewingPane
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowReviewingPane")]
		public bool ShowReviewingPane { get { return GetValue<System.Boolean>(RichEditControl.ShowReviewingPaneProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.ShowReviewingPaneProperty, value); } }
		/// <summary>
		/// ShowReviewingPane and UseBuiltInReviewingPane, further down, are two separate bool
		/// properties with separate keys. Setting one here does not touch the other.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "ShowReviewingPane")]
		public System.Windows.Markup.MarkupExtension ShowReviewingPane_Source { get { return GetSource_(RichEditControl.ShowReviewingPaneProperty); } set { SetSource(RichEditControl.ShowReviewingPaneProperty, value); } }

		// SpellChecker
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SpellChecker")]
		public DevExpress.XtraSpellChecker.ISpellChecker SpellChecker { get { return GetValue<DevExpress.XtraSpellChecker.ISpellChecker>(RichEditControl.SpellCheckerProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.SpellCheckerProperty, value); } }
		/// <summary>
		/// SpellChecker is typed as the interface DevExpress.XtraSpellChecker.ISpellChecker, so an
		/// instance of any implementing class can be assigned. Its settings live in the separate
		/// SpellCheckerOptions pair.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SpellChecker")]
		public System.Windows.Markup.MarkupExtension SpellChecker_Source { get { return GetSource_(RichEditControl.SpellCheckerProperty); } set { SetSource(RichEditControl.SpellCheckerProperty, value); } }

		// SpellCheckerOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SpellCheckerOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditSpellCheckerOptions SpellCheckerOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditSpellCheckerOptions>(RichEditControl.SpellCheckerOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.SpellCheckerOptionsProperty, value); } }
		/// <summary>
		/// SpellCheckerOptions holds a DXRichEditSpellCheckerOptions object, distinct from the
		/// SpellChecker instance itself. Both members use SpellCheckerOptionsProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "SpellCheckerOptions")]
		public System.Windows.Markup.MarkupExtension SpellCheckerOptions_Source { get { return GetSource_(RichEditControl.SpellCheckerOptionsProperty); } set { SetSource(RichEditControl.SpellCheckerOptionsProperty, value); } }

		// TableOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "TableOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditTableOptions TableOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditTableOptions>(RichEditControl.TableOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.TableOptionsProperty, value); } }
		/// <summary>
		/// TableOptions pairs a DXRichEditTableOptions value with a markup-extension source under
		/// TableOptionsProperty, grouped under Options.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "TableOptions")]
		public System.Windows.Markup.MarkupExtension TableOptions_Source { get { return GetSource_(RichEditControl.TableOptionsProperty); } set { SetSource(RichEditControl.TableOptionsProperty, value); } }

		// Unit
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Unit")]
		public DevExpress.Office.DocumentUnit Unit { get { return GetValue<DevExpress.Office.DocumentUnit>(RichEditControl.UnitProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.UnitProperty, value); } }
		/// <summary>
		/// Unit is typed DevExpress.Office.DocumentUnit and, unlike LayoutUnit, is visible in
		/// property grids and code completion under the Options category.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "Unit")]
		public System.Windows.Markup.MarkupExtension Unit_Source { get { return GetSource_(RichEditControl.UnitProperty); } set { SetSource(RichEditControl.UnitProperty, value); } }

		// UseBuiltInReviewingPane
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "UseBuiltInReviewingPane")]
		public bool UseBuiltInReviewingPane { get { return GetValue<System.Boolean>(RichEditControl.UseBuiltInReviewingPaneProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.UseBuiltInReviewingPaneProperty, value); } }
		/// <summary>
		/// UseBuiltInReviewingPane is a bool pair without a Category, keyed by
		/// UseBuiltInReviewingPaneProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "UseBuiltInReviewingPane")]
		public System.Windows.Markup.MarkupExtension UseBuiltInReviewingPane_Source { get { return GetSource_(RichEditControl.UseBuiltInReviewingPaneProperty); } set { SetSource(RichEditControl.UseBuiltInReviewingPaneProperty, value); } }

		// UseDeferredDataBindingNotifications
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "UseDeferredDataBindingNotifications")]
		public bool UseDeferredDataBindingNotifications { get { return GetValue<System.Boolean>(RichEditControl.UseDeferredDataBindingNotificationsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.UseDeferredDataBindingNotificationsProperty, value); } }
		/// <summary>
		/// UseDeferredDataBindingNotifications is a bool pair without a Category. The twin takes a
		/// markup extension for UseDeferredDataBindingNotificationsProperty in place of a literal
		/// value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "UseDeferredDataBindingNotifications")]
		public System.Windows.Markup.MarkupExtension UseDeferredDataBindingNotifications_Source { get { return GetSource_(RichEditControl.UseDeferredDataBindingNotificationsProperty); } set { SetSource(RichEditControl.UseDeferredDataBindingNotificationsProperty, value); } }

		// VerticalRulerOptions
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalRulerOptions")]
		public DevExpress.Xpf.RichEdit.DXRichEditVerticalRulerOptions VerticalRulerOptions { get { return GetValue<DevExpress.Xpf.RichEdit.DXRichEditVerticalRulerOptions>(RichEditControl.VerticalRulerOptionsProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.VerticalRulerOptionsProperty, value); } }
		/// <summary>
		/// VerticalRulerOptions is an options object and is separate from the Visibility-typed
		/// VerticalRulerVisibility pair that follows. Each uses its own property field.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalRulerOptions")]
		public System.Windows.Markup.MarkupExtension VerticalRulerOptions_Source { get { return GetSource_(RichEditControl.VerticalRulerOptionsProperty); } set { SetSource(RichEditControl.VerticalRulerOptionsProperty, value); } }

		// VerticalRulerVisibility
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalRulerVisibility")]
		public System.Windows.Visibility VerticalRulerVisibility { get { return GetValue<System.Windows.Visibility>(RichEditControl.VerticalRulerVisibilityProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.VerticalRulerVisibilityProperty, value); } }
		/// <summary>
		/// VerticalRulerVisibility is hidden from property grids and code completion on both
		/// members, matching HorizontalRulerVisibility.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalRulerVisibility")]
		public System.Windows.Markup.MarkupExtension VerticalRulerVisibility_Source { get { return GetSource_(RichEditControl.VerticalRulerVisibilityProperty); } set { SetSource(RichEditControl.VerticalRulerVisibilityProperty, value); } }

		// VerticalScrollBarVisibility
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalScrollBarVisibility")]
		public System.Windows.Visibility VerticalScrollBarVisibility { get { return GetValue<System.Windows.Visibility>(RichEditControl.VerticalScrollBarVisibilityProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.VerticalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// VerticalScrollBarVisibility is typed System.Windows.Visibility, like its horizontal
		/// counterpart, so no Auto value exists. Its members are keyed by
		/// VerticalScrollBarVisibilityProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalScrollBarVisibility")]
		public System.Windows.Markup.MarkupExtension VerticalScrollBarVisibility_Source { get { return GetSource_(RichEditControl.VerticalScrollBarVisibilityProperty); } set { SetSource(RichEditControl.VerticalScrollBarVisibilityProperty, value); } }

		// VerticalScrollValue
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalScrollValue")]
		public long VerticalScrollValue { get { return GetValue<System.Int64>(RichEditControl.VerticalScrollValueProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.VerticalScrollValueProperty, value); } }
		/// <summary>
		/// VerticalScrollValue is a long read with GetValue&lt;System.Int64&gt;. An int literal
		/// widens implicitly, while a double must be cast. The twin handles a markup extension for
		/// VerticalScrollValueProperty.
		/// </summary>
		[System.ComponentModel.Category("Options"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "VerticalScrollValue")]
		public System.Windows.Markup.MarkupExtension VerticalScrollValue_Source { get { return GetSource_(RichEditControl.VerticalScrollValueProperty); } set { SetSource(RichEditControl.VerticalScrollValueProperty, value); } }

		// RichEdit
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "RichEdit")]
		public DevExpress.Xpf.RichEdit.RichEditControl RichEdit { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditControl>(RichEditControl.RichEditProperty, typeof(RichEditControl)); } set { SetValue(RichEditControl.RichEditProperty, value); } }
		/// <summary>
		/// RichEdit is typed as RichEditControl itself and keyed by
		/// RichEditControl.RichEditProperty. It comes after VerticalScrollValue rather than in
		/// alphabetical order with the other pairs.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditControl), "RichEdit")]
		public System.Windows.Markup.MarkupExtension RichEdit_Source { get { return GetSource_(RichEditControl.RichEditProperty); } set { SetSource(RichEditControl.RichEditProperty, value); } }
		#endregion
	}
}
