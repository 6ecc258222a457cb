// Stand-in for the outside framework's argument checks and the view edit-mode enum.
using System;

namespace DevExpress.ExpressApp.Editors {
    public enum ViewEditMode { View, Edit }
}

namespace DevExpress.ExpressApp.Utils {
    public static class Guard {
        public static void ArgumentNotNull(object value, string name) {
            if(value == null) throw new ArgumentNullException(name);
        }
        public static void ArgumentNotNullOrEmpty(string value, string name) {
            if(string.IsNullOrEmpty(value)) throw new ArgumentException("The value must not be empty.", name);
        }
        /// <summary>Throws unless the type is, derives from or implements the expected type.</summary>
        public static void TypeArgumentIs(Type expectedType, Type type, string name) {
            ArgumentNotNull(type, name);
            if(!expectedType.IsAssignableFrom(type)) {
                throw new ArgumentException(string.Format("The '{0}' type must be '{1}' or derive from it.", type.FullName, expectedType.FullName), name);
            }
        }
    }
}
