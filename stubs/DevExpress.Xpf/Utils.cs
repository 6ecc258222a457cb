// Stand-in for the outside library's argument checks (DevExpress.Utils.Guard).
using System;

namespace DevExpress.Utils {
    public static class Guard {
        public static void ArgumentNotNull(object value, string name) {
            if(value == null) throw new ArgumentNullException(name);
        }
        public static void ArgumentIsNotNullOrEmpty(string value, string name) {
            if(string.IsNullOrEmpty(value)) throw new ArgumentException("The value must not be empty", name);
        }
    }
}
