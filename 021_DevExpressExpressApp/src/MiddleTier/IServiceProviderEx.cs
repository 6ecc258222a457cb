/*
 * Extends the standard service provider with registering an object and looking one up by type.
 */
using System;
namespace DevExpress.ExpressApp.MiddleTier {
    public interface IServiceProviderEx: IServiceProvider {
        void AddService(object service);
        T GetService<T>();
    }
}
