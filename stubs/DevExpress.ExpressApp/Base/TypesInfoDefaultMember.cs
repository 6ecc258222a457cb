// Stand-in for the outside framework's types info: the default member and visibility of a business class (written from the mobile fragment's callers).
using System;
using System.ComponentModel;
using System.Linq;

namespace DevExpress.ExpressApp.DC {
    public partial interface ITypeInfo {
        /// <summary>The member that names an object (DefaultProperty attribute, else a member called Name).</summary>
        IMemberInfo DefaultMember { get; }
        bool IsVisible { get; }
    }
    sealed partial class ReflectionTypeInfo {
        public IMemberInfo DefaultMember {
            get {
                var attribute = FindAttribute<DefaultPropertyAttribute>();
                if(attribute != null && !string.IsNullOrEmpty(attribute.Name)) return FindMember(attribute.Name);
                return FindMember("Name");
            }
        }
        public bool IsVisible {
            get {
                var browsable = FindAttribute<BrowsableAttribute>();
                return browsable == null || browsable.Browsable;
            }
        }
    }
}
