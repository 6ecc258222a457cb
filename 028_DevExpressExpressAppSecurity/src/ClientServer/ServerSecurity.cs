/*
 * Answers server-side security queries from remote clients by asking a provider for a new security
 * strategy on every call, so nothing is cached between calls. Queries about the user and
 * permissions use a strategy logged on with the caller's client info. Queries about logon settings
 * and user or role types use a strategy created without that client info. Providers written
 * against the older single-method interface are adapted by a nested wrapper, which builds that
 * second kind of strategy by logging on anonymously.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Utils;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.ExpressApp.Security.ClientServer.Wcf;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class ServerSecurity : IServerSecurity {
        private readonly IRequestSecurityStrategyProvider2 securityEnvironmentProvider;
        /// <summary>
        /// Both helpers check the strategy with Guard.ArgumentNotNull, naming the provider call, so
        /// a provider returning null fails here rather than at the member access that follows.
        /// </summary>
        private IRequestSecurityStrategy CreateAndLogonSecurity(IClientInfo clientInfo) {
            IRequestSecurityStrategy security = securityEnvironmentProvider.CreateAndLogonSecurity(clientInfo);
            Guard.ArgumentNotNull(security, "securityStrategyProvider.CreateAndLogonSecurity(clientInfo)");
            return security;
        }
        private IRequestSecurityStrategy CreateSecurity() {
            IRequestSecurityStrategy security = securityEnvironmentProvider.CreateSecurity();
            Guard.ArgumentNotNull(security, "securityEnvironmentProvider.CreateSecurity()");
            return security;
        }
        /// <summary>
        /// The created strategy is discarded; making the call only lets any exception from the
        /// provider's logon, or from the null check, reach the client.
        /// </summary>
        void IServerSecurity.Logon(IClientInfo clientInfo) {
            CreateAndLogonSecurity(clientInfo);
        }
        /// <summary>
        /// Empty: this class keeps no per-client state between calls, so there is nothing to
        /// release.
        /// </summary>
        void IServerSecurity.Logoff(IClientInfo clientInfo) {
        }
        bool IServerSecurity.IsGranted(IClientInfo clientInfo, IPermissionRequest permissionRequest) {
            return CreateAndLogonSecurity(clientInfo).IsGranted(permissionRequest);
        }
        IList<bool> IServerSecurity.IsGranted(IClientInfo clientInfo, IList<IPermissionRequest> permissionRequests) {
            return CreateAndLogonSecurity(clientInfo).IsGranted(permissionRequests);
        }
        object IServerSecurity.GetUserId(IClientInfo clientInfo) {
            return CreateAndLogonSecurity(clientInfo).UserId;
        }
        string IServerSecurity.GetUserName(IClientInfo clientInfo) {
            return CreateAndLogonSecurity(clientInfo).UserName;
        }

        object IServerSecurity.GetLogonParameters(IClientInfo clientInfo) {
            return CreateSecurity().LogonParameters;
        }

        bool IServerSecurity.GetNeedLogonParameters(IClientInfo clientInfo) {
            return CreateSecurity().NeedLogonParameters;
        }

        bool IServerSecurity.GetIsLogoffEnabled(IClientInfo clientInfo) {
            return CreateSecurity().IsLogoffEnabled;
        }
        Type IServerSecurity.GetUserType(IClientInfo clientInfo) {
            return CreateSecurity().UserType;
        }

        /// <summary>
        /// Yields null when the strategy does not implement IRoleTypeProvider, because the as cast
        /// gives null and ?. stops there.
        /// </summary>
        Type IServerSecurity.GetRoleType(IClientInfo clientInfo) {
            return (CreateSecurity() as IRoleTypeProvider)?.RoleType;
        }
        /// <summary>
        /// Lets callers pass a provider of the older interface; the wrapper supplies the
        /// CreateSecurity member that interface lacks.
        /// </summary>
        public ServerSecurity(IRequestSecurityStrategyProvider securityEnvironmentProvider)
            : this(new RequestSecurityStrategyProvider2Wrapper(securityEnvironmentProvider)) {
        }
        public ServerSecurity(IRequestSecurityStrategyProvider2 securityEnvironmentProvider) {
            Guard.ArgumentNotNull(securityEnvironmentProvider, "securityEnvironmentProvider");
            this.securityEnvironmentProvider = securityEnvironmentProvider;
        }

        private class RequestSecurityStrategyProvider2Wrapper : IRequestSecurityStrategyProvider2 {

            private readonly IRequestSecurityStrategyProvider requestSecurityStrategyProvider;
            public RequestSecurityStrategyProvider2Wrapper(IRequestSecurityStrategyProvider requestSecurityStrategyProvider) {
                this.requestSecurityStrategyProvider = requestSecurityStrategyProvider;
            }

            public IDataServerSecurity CreateAndLogonSecurity(IClientInfo clientInfo) {
                return requestSecurityStrategyProvider.CreateAndLogonSecurity(clientInfo);
            }

            /// <summary>
            /// The older interface can only create a strategy by logging on, so this logs on with a
            /// ClientInfo carrying AnonymousLogonParameters.Instance instead of a real client's
            /// info.
            /// </summary>
            public IDataServerSecurity CreateSecurity() {
                ClientInfo clientInfo = new ClientInfo(Guid.Empty, Guid.Empty, AnonymousLogonParameters.Instance);
                return requestSecurityStrategyProvider.CreateAndLogonSecurity(clientInfo);
            }
        }
    }

    /// <summary>
    /// The Obsolete attribute has its error flag set to true, so any reference to this type fails
    /// compilation.
    /// </summary>
    [Obsolete("This type is not used anymore.", true)]
    public abstract class ServerSecurityBase {
    }
}
