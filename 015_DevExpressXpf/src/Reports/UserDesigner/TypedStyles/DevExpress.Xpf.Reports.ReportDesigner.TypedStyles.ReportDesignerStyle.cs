/*
 * Lets XAML set the report designer's dependency properties, and trigger on them, through strongly
 * typed members. ReportDesignerStyle gives each property a value member and a _Source member of
 * type MarkupExtension. The value member's getter calls the inherited GetValue with the dependency
 * property and typeof(ReportDesigner), and its setter calls SetValue; the _Source member goes
 * through GetSource_ and SetSource for the same property. ReportDesignerTriggerExtension repeats
 * the value members without _Source twins and adds ActiveDocument and ActualCommands. Neither
 * class holds fields; every member is keyed by a static property field on ReportDesigner, so
 * renaming or removing one there breaks these members at compile time.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;


using DevExpress.Xpf.Bars.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.TypedStyles {
    /// <summary>
    /// Derives from ReportDesignerBaseStyle, so members declared in that base are available through
    /// this class as well. This class adds members keyed by ReportDesigner's own static dependency
    /// property fields.
    /// </summary>
    public class  ReportDesignerStyle: ReportDesignerBaseStyle {
        /// <summary>
        /// Hands typeof(ReportDesigner) to the base class through this override. Every GetValue
        /// call in this class passes that same type, so the override and the calls must stay in
        /// step if the target type changes.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ReportDesigner); }
        /// <summary>
        /// Commands takes a ReportDesignerCommands value and writes CommandsProperty. The trigger
        /// extension also exposes ActualCommands, which is a different dependency property, so a
        /// value set here does not go to ActualCommandsProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Commands")]
        public ReportDesignerCommands Commands {
            get { return GetValue<ReportDesignerCommands>(ReportDesigner.CommandsProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.CommandsProperty, value); }
        }
        /// <summary>
        /// Each _Source member targets the same dependency property as the typed member just before
        /// it, and its attribute names the same ReportDesigner property. Its MarkupExtension type
        /// accepts extensions such as a Binding, which could not be assigned to the typed member.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Commands")]
        public System.Windows.Markup.MarkupExtension Commands_Source {
            get { return GetSource_(ReportDesigner.CommandsProperty); }
            set { SetSource(ReportDesigner.CommandsProperty, value); }
        }
        /// <summary>
        /// DesignerPaneTemplate, DocumentTemplate, PreviewTemplate, RibbonStatusBarTemplate,
        /// RibbonTemplate and ScriptEditorTemplate all take a DataTemplate. Each is keyed by its
        /// own ReportDesigner dependency property field, so the six are read and written
        /// separately.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DesignerPaneTemplate")]
        public DataTemplate DesignerPaneTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.DesignerPaneTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DesignerPaneTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DesignerPaneTemplate")]
        public System.Windows.Markup.MarkupExtension DesignerPaneTemplate_Source {
            get { return GetSource_(ReportDesigner.DesignerPaneTemplateProperty); }
            set { SetSource(ReportDesigner.DesignerPaneTemplateProperty, value); }
        }
        /// <summary>
        /// DocumentSource is typed object, so GetValue&lt;object&gt; does no narrowing. The setter
        /// passes any value to SetValue without checking its type here.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSource")]
        public object DocumentSource {
            get { return GetValue<object>(ReportDesigner.DocumentSourceProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentSourceProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSource")]
        public System.Windows.Markup.MarkupExtension DocumentSource_Source {
            get { return GetSource_(ReportDesigner.DocumentSourceProperty); }
            set { SetSource(ReportDesigner.DocumentSourceProperty, value); }
        }
        /// <summary>
        /// DocumentTemplate is a separate property from DocumentSource: the template is read
        /// through DocumentTemplateProperty and the source through DocumentSourceProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentTemplate")]
        public DataTemplate DocumentTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.DocumentTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentTemplate")]
        public System.Windows.Markup.MarkupExtension DocumentTemplate_Source {
            get { return GetSource_(ReportDesigner.DocumentTemplateProperty); }
            set { SetSource(ReportDesigner.DocumentTemplateProperty, value); }
        }
        /// <summary>
        /// PreviewTemplate follows the same DataTemplate pattern as the other template members,
        /// keyed by PreviewTemplateProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PreviewTemplate")]
        public DataTemplate PreviewTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.PreviewTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PreviewTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PreviewTemplate")]
        public System.Windows.Markup.MarkupExtension PreviewTemplate_Source {
            get { return GetSource_(ReportDesigner.PreviewTemplateProperty); }
            set { SetSource(ReportDesigner.PreviewTemplateProperty, value); }
        }
        /// <summary>
        /// PropertyGridIsActive and UseOfficeInspiredRibbonStyle are the bool members. Their
        /// getters use GetValue&lt;bool&gt; with the same ReportDesigner type as the rest, so they
        /// return a value type rather than an object reference.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridIsActive")]
        public bool PropertyGridIsActive {
            get { return GetValue<bool>(ReportDesigner.PropertyGridIsActiveProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PropertyGridIsActiveProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridIsActive")]
        public System.Windows.Markup.MarkupExtension PropertyGridIsActive_Source {
            get { return GetSource_(ReportDesigner.PropertyGridIsActiveProperty); }
            set { SetSource(ReportDesigner.PropertyGridIsActiveProperty, value); }
        }
        /// <summary>
        /// Here the member's name matches its type, PropertyGridOptions, which C# allows. Inside
        /// the getter the generic argument to GetValue refers to the type, and the property name in
        /// the key comes from ReportDesigner.PropertyGridOptionsProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridOptions")]
        public PropertyGridOptions PropertyGridOptions {
            get { return GetValue<PropertyGridOptions>(ReportDesigner.PropertyGridOptionsProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PropertyGridOptionsProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridOptions")]
        public System.Windows.Markup.MarkupExtension PropertyGridOptions_Source {
            get { return GetSource_(ReportDesigner.PropertyGridOptionsProperty); }
            set { SetSource(ReportDesigner.PropertyGridOptionsProperty, value); }
        }
        /// <summary>
        /// RibbonStatusBarTemplate and RibbonTemplate are two distinct dependency properties, so a
        /// style can give the status bar and the ribbon different DataTemplates.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonStatusBarTemplate")]
        public DataTemplate RibbonStatusBarTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.RibbonStatusBarTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.RibbonStatusBarTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonStatusBarTemplate")]
        public System.Windows.Markup.MarkupExtension RibbonStatusBarTemplate_Source {
            get { return GetSource_(ReportDesigner.RibbonStatusBarTemplateProperty); }
            set { SetSource(ReportDesigner.RibbonStatusBarTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonTemplate")]
        public DataTemplate RibbonTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.RibbonTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.RibbonTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonTemplate")]
        public System.Windows.Markup.MarkupExtension RibbonTemplate_Source {
            get { return GetSource_(ReportDesigner.RibbonTemplateProperty); }
            set { SetSource(ReportDesigner.RibbonTemplateProperty, value); }
        }
        /// <summary>
        /// ScriptEditorTemplate is keyed by ScriptEditorTemplateProperty and follows the same
        /// getter and setter pattern as the other DataTemplate members.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "ScriptEditorTemplate")]
        public DataTemplate ScriptEditorTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.ScriptEditorTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ScriptEditorTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "ScriptEditorTemplate")]
        public System.Windows.Markup.MarkupExtension ScriptEditorTemplate_Source {
            get { return GetSource_(ReportDesigner.ScriptEditorTemplateProperty); }
            set { SetSource(ReportDesigner.ScriptEditorTemplateProperty, value); }
        }
        /// <summary>
        /// UseOfficeInspiredRibbonStyle is a plain bool on its own dependency property. It is
        /// written separately from RibbonTemplate, so changing one member here does not set the
        /// other.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "UseOfficeInspiredRibbonStyle")]
        public bool UseOfficeInspiredRibbonStyle {
            get { return GetValue<bool>(ReportDesigner.UseOfficeInspiredRibbonStyleProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.UseOfficeInspiredRibbonStyleProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "UseOfficeInspiredRibbonStyle")]
        public System.Windows.Markup.MarkupExtension UseOfficeInspiredRibbonStyle_Source {
            get { return GetSource_(ReportDesigner.UseOfficeInspiredRibbonStyleProperty); }
            set { SetSource(ReportDesigner.UseOfficeInspiredRibbonStyleProperty, value); }
        }
        /// <summary>
        /// View is typed ReportDesignerViewBase, so any instance of a type derived from that base
        /// can be assigned. The setter passes it to SetValue under ViewProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "View")]
        public ReportDesignerViewBase View {
            get { return GetValue<ReportDesignerViewBase>(ReportDesigner.ViewProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ViewProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "View")]
        public System.Windows.Markup.MarkupExtension View_Source {
            get { return GetSource_(ReportDesigner.ViewProperty); }
            set { SetSource(ReportDesigner.ViewProperty, value); }
        }
        /// <summary>
        /// Designer, Document and DocumentSelector carry Browsable(false) and
        /// EditorBrowsable(Never), which hide them from property grids and IntelliSense while
        /// leaving them usable from code and XAML. Their _Source members carry the same pair.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Designer")]
        public ReportDesigner Designer {
            // The member is typed ReportDesigner and is keyed by ReportDesigner.DesignerProperty,
            // so it reads a ReportDesigner instance from a property declared on ReportDesigner
            // itself.
            get { return GetValue<ReportDesigner>(ReportDesigner.DesignerProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DesignerProperty, value); }
        }
        /// <summary>
        /// The attributes are listed in a different order than on the typed member; attribute order
        /// has no effect, and both members are keyed by DesignerProperty.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Designer")]
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension Designer_Source {
            get { return GetSource_(ReportDesigner.DesignerProperty); }
            set { SetSource(ReportDesigner.DesignerProperty, value); }
        }
        /// <summary>
        /// Document is typed object like DocumentSource, but it reads and writes DocumentProperty,
        /// a different dependency property.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false)]
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Document")]
        public object Document {
            get { return GetValue<object>(ReportDesigner.DocumentProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Document")]
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension Document_Source {
            get { return GetSource_(ReportDesigner.DocumentProperty); }
            set { SetSource(ReportDesigner.DocumentProperty, value); }
        }
        /// <summary>
        /// DocumentSelector is also typed object and hidden from browsing. Its value passes to
        /// SetValue under DocumentSelectorProperty without a type check here.
        /// </summary>
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSelector")]
        public object DocumentSelector {
            get { return GetValue<object>(ReportDesigner.DocumentSelectorProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentSelectorProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSelector")]
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension DocumentSelector_Source {
            get { return GetSource_(ReportDesigner.DocumentSelectorProperty); }
            set { SetSource(ReportDesigner.DocumentSelectorProperty, value); }
        }
    }
    /// <summary>
    /// Derives from ReportDesignerBaseTriggerExtension and lists the value members of
    /// ReportDesignerStyle with the same GetValue and SetValue calls. It has no MarkupExtension
    /// members, so every value set through this class is of the property's own type.
    /// </summary>
    public class  ReportDesignerTriggerExtension: ReportDesignerBaseTriggerExtension {
        /// <summary>
        /// Both Commands here and ActualCommands further down are typed ReportDesignerCommands, but
        /// each is bound to its own dependency property.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Commands")]
        public ReportDesignerCommands Commands {
            get { return GetValue<ReportDesignerCommands>(ReportDesigner.CommandsProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.CommandsProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DesignerPaneTemplate")]
        public DataTemplate DesignerPaneTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.DesignerPaneTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DesignerPaneTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSource")]
        public object DocumentSource {
            get { return GetValue<object>(ReportDesigner.DocumentSourceProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentSourceProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentTemplate")]
        public DataTemplate DocumentTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.DocumentTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PreviewTemplate")]
        public DataTemplate PreviewTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.PreviewTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PreviewTemplateProperty, value); }
        }
        /// <summary>
        /// The bool members use GetValue&lt;bool&gt; exactly as in the style class, so both classes
        /// read the same value for the same ReportDesigner property.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridIsActive")]
        public bool PropertyGridIsActive {
            get { return GetValue<bool>(ReportDesigner.PropertyGridIsActiveProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PropertyGridIsActiveProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "PropertyGridOptions")]
        public PropertyGridOptions PropertyGridOptions {
            get { return GetValue<PropertyGridOptions>(ReportDesigner.PropertyGridOptionsProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.PropertyGridOptionsProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonStatusBarTemplate")]
        public DataTemplate RibbonStatusBarTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.RibbonStatusBarTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.RibbonStatusBarTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "RibbonTemplate")]
        public DataTemplate RibbonTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.RibbonTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.RibbonTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "ScriptEditorTemplate")]
        public DataTemplate ScriptEditorTemplate {
            get { return GetValue<DataTemplate>(ReportDesigner.ScriptEditorTemplateProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ScriptEditorTemplateProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "UseOfficeInspiredRibbonStyle")]
        public bool UseOfficeInspiredRibbonStyle {
            get { return GetValue<bool>(ReportDesigner.UseOfficeInspiredRibbonStyleProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.UseOfficeInspiredRibbonStyleProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "View")]
        public ReportDesignerViewBase View {
            get { return GetValue<ReportDesignerViewBase>(ReportDesigner.ViewProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ViewProperty, value); }
        }
        /// <summary>
        /// The hidden Designer, Document and DocumentSelector members keep the same
        /// Browsable(false) and EditorBrowsable(Never) pair as in the style class.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Designer")]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false)]
        public ReportDesigner Designer {
            get { return GetValue<ReportDesigner>(ReportDesigner.DesignerProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DesignerProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "Document")]
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public object Document {
            get { return GetValue<object>(ReportDesigner.DocumentProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentProperty, value); }
        }
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "DocumentSelector")]
        public object DocumentSelector {
            get { return GetValue<object>(ReportDesigner.DocumentSelectorProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.DocumentSelectorProperty, value); }
        }
        /// <summary>
        /// ActiveDocument appears only in this trigger extension; ReportDesignerStyle has no member
        /// for ActiveDocumentProperty. It is typed ReportDesignerDocument, unlike the object-typed
        /// Document member above.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "ActiveDocument")]
        public ReportDesignerDocument ActiveDocument {
            get { return GetValue<ReportDesignerDocument>(ReportDesigner.ActiveDocumentProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ActiveDocumentProperty, value); }
        }
        /// <summary>
        /// ActualCommands is also found only in this class. It shares the ReportDesignerCommands
        /// type with Commands but reads and writes ActualCommandsProperty, a separate dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportDesigner), "ActualCommands")]
        public ReportDesignerCommands ActualCommands {
            get { return GetValue<ReportDesignerCommands>(ReportDesigner.ActualCommandsProperty, typeof(ReportDesigner)); }
            set { SetValue(ReportDesigner.ActualCommandsProperty, value); }
        }
    }
}
