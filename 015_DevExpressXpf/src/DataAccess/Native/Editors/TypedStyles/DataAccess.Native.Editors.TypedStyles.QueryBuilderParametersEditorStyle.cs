/*
 * Exposes seven dependency properties of QueryBuilderParametersEditor to typed styles and
 * triggers. They are a preview-data callback, two DataTemplates (one for a message box service and
 * one for a preview), the parameter list, the selected parameter, a parameter service and the
 * UseLegacyExpressionEditor flag. The style pairs each property with a _Source member that takes a
 * MarkupExtension for the same key, and the trigger extension repeats the seven typed members
 * without those pairs. Neither class stores anything: each getter hands the dependency property
 * and the editor type to the inherited GetValue, and each setter hands the key and value to
 * SetValue or SetSource.
 */
using System;
using System.Collections.Generic;
using DevExpress.DataAccess.Native.Wizard.Services;
using DevExpress.DataAccess.Wizard;
using DevExpress.DataAccess.Wizard.Services;
using DevExpress.Xpf.DataAccess.DataSourceWizard;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Native;
using DevExpress.Xpf.DataAccess.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard;
using DevExpress.Xpf.DataAccess.Native.DataSourceWizard.Services;
using DevExpress.Xpf.DataAccess.Native.Editors;
using DevExpress.Xpf.DataAccess.Native.Localization;
using DevExpress.Xpf.DataAccess.Native.Sql.QueryBuilder;
using DevExpress.Xpf.DataAccess.QueryBuilder;
using DevExpress.Xpf.DataAccess.Sql;
using DevExpress.Xpf.Diagram.Native;
using DevExpress.Xpf.Diagram.TypedStyles;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Xpf.Office;
using DevExpress.Xpf.PropertyGrid.TypedStyles;
using DevExpress.Xpf.RichEdit;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles{
    /// <summary>
    /// Style for QueryBuilderParametersEditor; each typed member is followed by a _Source twin that
    /// must use the same dependency property field.
    /// </summary>
    public class QueryBuilderParametersEditorStyle : ControlStyle {
        protected override Type GetTargetType() { return typeof(QueryBuilderParametersEditor); }

        /// <summary>
        /// The value is a Func&lt;PreviewData&gt; delegate, so the style stores a callback that
        /// returns PreviewData when called, not the data itself.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.GetPreviewData))]
        public Func<PreviewData> GetPreviewData {
            get { return GetValue<Func<PreviewData>>(QueryBuilderParametersEditor.GetPreviewDataProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.GetPreviewDataProperty, value); }
        }
        /// <summary>
        /// Lets the callback come from a markup extension such as a binding instead of a delegate
        /// written in code; it is keyed by GetPreviewDataProperty like the typed member.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.GetPreviewData))]
        public MarkupExtension GetPreviewData_Source {
            get { return GetSource_(QueryBuilderParametersEditor.GetPreviewDataProperty); }
            set { SetSource(QueryBuilderParametersEditor.GetPreviewDataProperty, value); }
        }
        /// <summary>
        /// DataTemplate for the editor's MessageBoxServiceTemplate property, handled like the other
        /// typed members.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.MessageBoxServiceTemplate))]
        public DataTemplate MessageBoxServiceTemplate {
            get { return GetValue<DataTemplate>(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of MessageBoxServiceTemplate, using the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.MessageBoxServiceTemplate))]
        public MarkupExtension MessageBoxServiceTemplate_Source {
            get { return GetSource_(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty); }
            set { SetSource(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty, value); }
        }
        /// <summary>
        /// Declared as IList&lt;ParameterViewModel&gt;, so any list implementation holding these
        /// view models is accepted, not one specific collection class.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.Parameters))]
        public IList<ParameterViewModel> Parameters {
            get { return GetValue<IList<ParameterViewModel>>(QueryBuilderParametersEditor.ParametersProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.ParametersProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of Parameters, for a parameter list supplied through a binding or
        /// a resource.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.Parameters))]
        public MarkupExtension Parameters_Source {
            get { return GetSource_(QueryBuilderParametersEditor.ParametersProperty); }
            set { SetSource(QueryBuilderParametersEditor.ParametersProperty, value); }
        }
        /// <summary>
        /// Typed by the IParameterService interface, so any implementation of it can be placed
        /// here.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.ParameterService))]
        public IParameterService ParameterService {
            get { return GetValue<IParameterService>(QueryBuilderParametersEditor.ParameterServiceProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.ParameterServiceProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of ParameterService under ParameterServiceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.ParameterService))]
        public MarkupExtension ParameterService_Source {
            get { return GetSource_(QueryBuilderParametersEditor.ParameterServiceProperty); }
            set { SetSource(QueryBuilderParametersEditor.ParameterServiceProperty, value); }
        }
        /// <summary>
        /// The editor's second DataTemplate, mapped to PreviewTemplateProperty. It has the same
        /// type as MessageBoxServiceTemplate, so swapping the two keys would still compile but
        /// would set the wrong template.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.PreviewTemplate))]
        public DataTemplate PreviewTemplate {
            get { return GetValue<DataTemplate>(QueryBuilderParametersEditor.PreviewTemplateProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.PreviewTemplateProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of PreviewTemplate, using the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.PreviewTemplate))]
        public MarkupExtension PreviewTemplate_Source {
            get { return GetSource_(QueryBuilderParametersEditor.PreviewTemplateProperty); }
            set { SetSource(QueryBuilderParametersEditor.PreviewTemplateProperty, value); }
        }
        /// <summary>
        /// A single ParameterViewModel, the same element type as the Parameters list, mapped to
        /// SelectedParameterProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.SelectedParameter))]
        public ParameterViewModel SelectedParameter {
            get { return GetValue<ParameterViewModel>(QueryBuilderParametersEditor.SelectedParameterProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.SelectedParameterProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of SelectedParameter.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.SelectedParameter))]
        public MarkupExtension SelectedParameter_Source {
            get { return GetSource_(QueryBuilderParametersEditor.SelectedParameterProperty); }
            set { SetSource(QueryBuilderParametersEditor.SelectedParameterProperty, value); }
        }
        /// <summary>
        /// A bool flag read through GetValue&lt;bool&gt;; unlike the reference-typed members, it
        /// has no null state of its own.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.UseLegacyExpressionEditor))]
        public bool UseLegacyExpressionEditor {
            get { return GetValue<bool>(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of UseLegacyExpressionEditor, letting the flag be bound instead of
        /// fixed.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.UseLegacyExpressionEditor))]
        public MarkupExtension UseLegacyExpressionEditor_Source {
            get { return GetSource_(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty); }
            set { SetSource(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart carrying the same seven typed members, each with the same key and owner
    /// type as in the style, and no _Source members.
    /// </summary>
    public class QueryBuilderParametersEditorTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// Callback-typed like the style member and keyed by GetPreviewDataProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.GetPreviewData))]
        public Func<PreviewData> GetPreviewData {
            get { return GetValue<Func<PreviewData>>(QueryBuilderParametersEditor.GetPreviewDataProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.GetPreviewDataProperty, value); }
        }
        /// <summary>
        /// Uses the same MessageBoxServiceTemplateProperty key as the style member.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.MessageBoxServiceTemplate))]
        public DataTemplate MessageBoxServiceTemplate {
            get { return GetValue<DataTemplate>(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.MessageBoxServiceTemplateProperty, value); }
        }
        /// <summary>
        /// Parameter list keyed by ParametersProperty, the same key the style member uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.Parameters))]
        public IList<ParameterViewModel> Parameters {
            get { return GetValue<IList<ParameterViewModel>>(QueryBuilderParametersEditor.ParametersProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.ParametersProperty, value); }
        }
        /// <summary>
        /// Interface-typed service keyed by ParameterServiceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.ParameterService))]
        public IParameterService ParameterService {
            get { return GetValue<IParameterService>(QueryBuilderParametersEditor.ParameterServiceProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.ParameterServiceProperty, value); }
        }
        /// <summary>
        /// Preview template keyed by PreviewTemplateProperty, kept separate from the message box
        /// template.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.PreviewTemplate))]
        public DataTemplate PreviewTemplate {
            get { return GetValue<DataTemplate>(QueryBuilderParametersEditor.PreviewTemplateProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.PreviewTemplateProperty, value); }
        }
        /// <summary>
        /// Selected view model keyed by SelectedParameterProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.SelectedParameter))]
        public ParameterViewModel SelectedParameter {
            get { return GetValue<ParameterViewModel>(QueryBuilderParametersEditor.SelectedParameterProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.SelectedParameterProperty, value); }
        }
        /// <summary>
        /// Bool flag keyed by UseLegacyExpressionEditorProperty, matching the style member.
        /// </summary>
        [DXTypedStyleDescription(typeof(QueryBuilderParametersEditor), nameof(QueryBuilderParametersEditor.UseLegacyExpressionEditor))]
        public bool UseLegacyExpressionEditor {
            get { return GetValue<bool>(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty, typeof(QueryBuilderParametersEditor)); }
            set { SetValue(QueryBuilderParametersEditor.UseLegacyExpressionEditorProperty, value); }
        }
    }
}
