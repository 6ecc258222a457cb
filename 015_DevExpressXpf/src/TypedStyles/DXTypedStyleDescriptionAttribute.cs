/*
 * Resolves a member description lazily from a localized-description attribute type in the
 * described type's assembly, not from a fixed string. The constructor stores the type and a name.
 * On the first read of Description, the code builds that attribute's type name from the assembly
 * name and creates it by reflection with the key type name plus member name. It caches whatever
 * text comes back, or null if any step fails.
 */
using System;
using System.Windows;
using System.ComponentModel;
using System.Reflection;
using System.Windows.Markup;
using DevExpress.Xpf.Utils;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.Xpf.TypedStyles {
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Event)]
    public class DXTypedStyleDescriptionAttribute : DescriptionAttribute {
        readonly Type type;
        bool loaded;
        public DXTypedStyleDescriptionAttribute(Type type, string name)
            : base(name) {
            this.type = type;
        }
        public override string Description {
            get {
                if(!this.loaded) {
                    // base.Description still holds the constructor's name here, so the key is
                    // type.Name + name; the loaded flag stops a later read from treating the
                    // resolved text as a name and looking it up again.
                    this.DescriptionValue = GetDescription(this.type, base.Description);
                    this.loaded = true;
                }
                return base.Description;
            }
        }

        static string GetDescription(Type type, string name) {
            try {
                // For an assembly named "Foo.Bar" this gives
                // "FooBarLocalizedDescriptionAttribute", after a fixed suffix is removed.
                string attributeTypeName = type.Assembly.GetName().Name.Replace(".v18.1", string.Empty).Replace(".", string.Empty) + "LocalizedDescriptionAttribute";
                DescriptionAttribute attribute = GetDescriptionAttribute(type.Assembly, attributeTypeName, type.Name + name);
                return attribute.Description;
            } catch {
                return null;
            }
        }
        static DescriptionAttribute GetDescriptionAttribute(Assembly assembly, string attributeTypeName, string descriptionName) {
            var type = assembly.GetType(attributeTypeName);
            // The attribute type needs a constructor that takes a single string key.
            return (DescriptionAttribute)Activator.CreateInstance(type, new object[] { descriptionName });
        }
    }
}
