/*
 * A service receives the extended service provider through Initialize and exposes an event for
 * custom exception handling.
 */
using System;
namespace DevExpress.ExpressApp.MiddleTier {
    public interface IService {
        void Initialize(IServiceProviderEx serviceProvider);

         event EventHandler<CustomHandleExceptionEventArgs> CustomHandleException;
    }
}
