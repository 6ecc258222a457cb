// Stand-in for the outside WPF library's property registration front (DevExpress.Xpf.Utils.DependencyPropertyManager).
using System;
using System.Windows;

namespace DevExpress.Xpf.Utils {
    public static class DependencyPropertyManager {
        public static DependencyProperty Register(string name, Type propertyType, Type ownerType, PropertyMetadata metadata) {
            return DependencyProperty.Register(name, propertyType, ownerType, metadata);
        }
        public static DependencyPropertyKey RegisterReadOnly(string name, Type propertyType, Type ownerType, PropertyMetadata metadata) {
            return DependencyProperty.RegisterReadOnly(name, propertyType, ownerType, metadata);
        }
        public static DependencyProperty RegisterAttached(string name, Type propertyType, Type ownerType, PropertyMetadata metadata) {
            return DependencyProperty.RegisterAttached(name, propertyType, ownerType, metadata);
        }
    }
}
