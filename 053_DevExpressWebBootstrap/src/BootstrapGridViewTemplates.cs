/*
 * Bootstrap grid templates that add nothing to the base GridViewTemplates.
 */
namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewTemplates : GridViewTemplates {
        public BootstrapGridViewTemplates(IPropertiesOwner owner) : base(owner) { }
    }
}
