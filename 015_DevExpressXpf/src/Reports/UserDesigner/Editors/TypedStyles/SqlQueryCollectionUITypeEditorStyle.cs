/*
 * Maps the query-collection editor's three service templates onto a typed style that targets
 * SqlQueryCollectionUITypeEditor. The template properties each have two forms. The plain form
 * stores a DataTemplate value. The _Source form stores a MarkupExtension that supplies the value
 * instead. Both forms of a pair read and write the same dependency property on the editor type.
 * Everything not declared here comes from ReportDesignerSingleSelectionCollectionEditorStyle.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
    using System.Windows;
    using System.Windows.Diagnostics;
    using System.Windows.Markup;
    using DevExpress.Xpf.Editors.Flyout;
    using DevExpress.Xpf.Reports.UserDesigner.QueryBuilder.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SqlQueryCollectionUITypeEditorStyle : ReportDesignerSingleSelectionCollectionEditorStyle {
        
        /// <summary>
        /// Replaces the base style's target with the SQL query editor type, so the setters below
        /// are applied to that control.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(SqlQueryCollectionUITypeEditor);
        }
        
        /// <summary>
        /// Reads the value through GetValue with both the dependency property and its owner type.
        /// Writes store the template as a setter value for that property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "DataSourceWizardServiceTemplate")]
        public System.Windows.DataTemplate DataSourceWizardServiceTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(SqlQueryCollectionUITypeEditor.DataSourceWizardServiceTemplateProperty, typeof(SqlQueryCollectionUITypeEditor));
            }
            set {
                SetValue(SqlQueryCollectionUITypeEditor.DataSourceWizardServiceTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// Same property as DataSourceWizardServiceTemplate, but it holds a markup extension such
        /// as a binding or resource lookup rather than a literal template. Setting this and the
        /// plain property therefore both address one dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "DataSourceWizardServiceTemplate")]
        public System.Windows.Markup.MarkupExtension DataSourceWizardServiceTemplate_Source {
            get {
                return GetSource_(SqlQueryCollectionUITypeEditor.DataSourceWizardServiceTemplateProperty);
            }
            set {
                SetSource(SqlQueryCollectionUITypeEditor.DataSourceWizardServiceTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// Typed access to the editor's MessageBoxServiceTemplate dependency property. It takes a
        /// literal DataTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "MessageBoxServiceTemplate")]
        public System.Windows.DataTemplate MessageBoxServiceTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(SqlQueryCollectionUITypeEditor.MessageBoxServiceTemplateProperty, typeof(SqlQueryCollectionUITypeEditor));
            }
            set {
                SetValue(SqlQueryCollectionUITypeEditor.MessageBoxServiceTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension counterpart of MessageBoxServiceTemplate, keyed on the same dependency
        /// property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "MessageBoxServiceTemplate")]
        public System.Windows.Markup.MarkupExtension MessageBoxServiceTemplate_Source {
            get {
                return GetSource_(SqlQueryCollectionUITypeEditor.MessageBoxServiceTemplateProperty);
            }
            set {
                SetSource(SqlQueryCollectionUITypeEditor.MessageBoxServiceTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// Typed access to the editor's SplashScreenServiceTemplate dependency property. It takes a
        /// literal DataTemplate.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "SplashScreenServiceTemplate")]
        public System.Windows.DataTemplate SplashScreenServiceTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(SqlQueryCollectionUITypeEditor.SplashScreenServiceTemplateProperty, typeof(SqlQueryCollectionUITypeEditor));
            }
            set {
                SetValue(SqlQueryCollectionUITypeEditor.SplashScreenServiceTemplateProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension counterpart of SplashScreenServiceTemplate, keyed on the same
        /// dependency property.
        /// </summary>
        [DXTypedStyleDescription(typeof(SqlQueryCollectionUITypeEditor), "SplashScreenServiceTemplate")]
        public System.Windows.Markup.MarkupExtension SplashScreenServiceTemplate_Source {
            get {
                return GetSource_(SqlQueryCollectionUITypeEditor.SplashScreenServiceTemplateProperty);
            }
            set {
                SetSource(SqlQueryCollectionUITypeEditor.SplashScreenServiceTemplateProperty, value);
            }
        }
    }
}
