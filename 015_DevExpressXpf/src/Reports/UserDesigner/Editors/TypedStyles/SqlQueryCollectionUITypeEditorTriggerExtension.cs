/*
 * Gives trigger extensions typed access to the same three service-template properties of
 * SqlQueryCollectionUITypeEditor that the matching style exposes. Only the plain DataTemplate form
 * is offered here, with no _Source variant, so values are given as literal templates.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
    using System.Windows;
    using System.Windows.Markup;
    using DevExpress.Xpf.Editors.Flyout;
    using DevExpress.Xpf.Reports.UserDesigner.QueryBuilder.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SqlQueryCollectionUITypeEditorTriggerExtension : ReportDesignerSingleSelectionCollectionEditorTriggerExtension {
        
        /// <summary>
        /// Reads through GetValue with the property and its owner type, and writes through SetValue
        /// on the editor's dependency property.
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
        /// Same get and set pattern as above, for the message-box template property.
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
        /// Same get and set pattern as above, for the splash-screen template property.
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
    }
}
