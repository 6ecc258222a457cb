// Stand-in for the MVVM layer's view-model base, service container and data annotations used by the dashboard fragment 051.
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Mvvm {
    public interface IDispatcherService { }
}

namespace DevExpress.Mvvm.DataAnnotations {
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class DependsOnPropertiesAttribute : Attribute {
        public DependsOnPropertiesAttribute(params string[] properties) { Properties = properties; }
        public string[] Properties { get; private set; }
    }
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class POCOViewModelAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true)]
    public class PropertyGridEditorAttribute : Attribute {
        public string TemplateKey { get; set; }
    }
}

namespace DevExpress.Mvvm.Native {
}

namespace DevExpress.Mvvm.UI {
    /// <summary>
    /// A plain class in this stub, unlike the library, where the view-service base derives from
    /// ServiceBase; here it is no behaviour and cannot be attached to an element.
    /// </summary>
    public class ViewServiceBase { }
}
