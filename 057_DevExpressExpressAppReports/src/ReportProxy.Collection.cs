/*
 * Builds a proxy collection whose property descriptors expose the type's key member with no
 * attributes, while other members get the base descriptor. The collection swaps in its own
 * descriptor collection factory, which in turn overrides per-member descriptor creation.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.DC;
namespace DevExpress.ExpressApp.Reports {
    internal class ReportsProxyCollection: ProxyCollection {
        public ReportsProxyCollection(IObjectSpace objectSpace, ITypeInfo typeInfo, object collection) :
            base(objectSpace, typeInfo, collection) {
        }
        protected override XafPropertyDescriptorCollection CreatePropertyDescriptorCollection(ITypeInfo pdcTypeInfo) {
            return new ReportsPropertyDescriptorCollection(pdcTypeInfo);
        }
        class ReportsPropertyDescriptorCollection : XafPropertyDescriptorCollection {
            public ReportsPropertyDescriptorCollection(ITypeInfo typeInfo) : base(typeInfo) {
            }
            protected override XafPropertyDescriptor CreatePropertyDescriptorCore(IMemberInfo memberInfo, string name) {
                // Only the member equal to the type's key member gets the attribute-free
                // descriptor.
                if (TypeInfo.KeyMember == memberInfo) {
                    return new ReportXafPropertyDescriptor(memberInfo, name);
                }
                return base.CreatePropertyDescriptorCore(memberInfo, name);
            }
        }
        class ReportXafPropertyDescriptor: XafPropertyDescriptor {
            public ReportXafPropertyDescriptor(IMemberInfo memberInfo, string name)
                : base(memberInfo, name) {
            }
            public override AttributeCollection Attributes {
                // Anything reading this descriptor's attributes sees none for the key member.
                get { return AttributeCollection.Empty; }
            }
        }
    }
}
