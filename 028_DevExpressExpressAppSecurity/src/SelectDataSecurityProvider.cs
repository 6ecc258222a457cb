/*
 * Builds, for a given object space, a dictionary that maps each kind of permission request to the
 * processor that answers it, and wraps that dictionary in a SelectDataSecurity. SecuritySystemInfo
 * picks the variants: whether the user type implements IPermissionPolicyUser, whether the
 * optimized processor is on, and whether global tracing is Verbose, which swaps in logging
 * versions. Several processors receive a ProcessorsWrapper over the same dictionary, so they can
 * forward inner requests to other entries. CustomizeRequestProcessors subscribers get a last look
 * at the finished dictionary.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp;
using System.Diagnostics;
using System.ServiceModel;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Utils;
using System.Security;
using DevExpress.ExpressApp.MiddleTier;
using DevExpress.ExpressApp.Security.ClientServer;
namespace DevExpress.ExpressApp.Security {
    internal class SelectDataSecurityProvider : ISelectDataSecurityProvider {
        private SecuritySystemInfo securitySystemInfo;
        /// <summary>
        /// Read from the global tracer switch on every access, so a change in verbosity affects
        /// only processors created afterwards.
        /// </summary>
        private TraceLevel TraceLevel {
            get { return DevExpress.Persistent.Base.Tracing.Tracer.VerbositySwitch.Level; }
        }
        public event EventHandler<CustomizeRequestProcessorsEventArgs> CustomizeRequestProcessors;
        public SelectDataSecurityProvider(SecuritySystemInfo securitySystemInfo) {
            Guard.ArgumentNotNull(securitySystemInfo, "securitySystemInfo");
            this.securitySystemInfo = securitySystemInfo;
        }
        public ISelectDataSecurity CreateSelectDataSecurity() {
            return CreateSelectDataSecurity(securitySystemInfo.LogonObjectSpace);
        }
        /// <summary>
        /// A null object space falls back to LogonObjectSpace. If that is also null, the guard in
        /// CreateProcessors throws.
        /// </summary>
        public virtual ISelectDataSecurity CreateSelectDataSecurity(IObjectSpace objectSpace) {
            IObjectSpace objSpace = objectSpace ?? securitySystemInfo.LogonObjectSpace;
            Dictionary<Type, IPermissionRequestProcessor> processors = CreateProcessors(objSpace);
            return new SelectDataSecurity(processors, this.securitySystemInfo.UseOptimizedPermissionRequestProcessor, objSpace);
        }
        protected Dictionary<Type, IPermissionRequestProcessor> CreateProcessors(IObjectSpace objectSpace) {
            Guard.ArgumentNotNull(objectSpace, "objectSpace");
            Dictionary<Type, IPermissionRequestProcessor> processors = new Dictionary<Type, IPermissionRequestProcessor>();
            // The wrapper is created over the still-empty dictionary. Because it keeps the
            // reference, lookups made later see every entry added below, including any added by
            // event subscribers.
            ProcessorsWrapper processorWrapper = new ProcessorsWrapper(processors);
            IPermissionDictionary permissions = PermissionsExtractor.GetPermissionDictionary(securitySystemInfo.PermissionsGroupedByRole);
            processors.Add(typeof(AdministrativePermissionRequest), new AdministrativeRequestProcessor(permissions));
            processors.Add(typeof(ModelOperationPermissionRequest), new ModelPermissionRequestProcessor(permissions));
            IPermissionRequestProcessor serverPermissionRequestProcessor = null;
            IPermissionRequestProcessor navigationRequestProcessor = null;
            // Type.IsAssignableFrom returns false for a null argument, so an unset UserType takes
            // the permission-dictionary branch.
            if(typeof(IPermissionPolicyUser).IsAssignableFrom(securitySystemInfo.UserType)) {
                serverPermissionRequestProcessor = GetPermissionRequestProcessor();
                navigationRequestProcessor = new NavigationPermissionRequestProcessor(processorWrapper, securitySystemInfo.PermissionsGroupedByRole, securitySystemInfo.SupportNavigationPermissionsForTypes);
            }
            else {
                serverPermissionRequestProcessor = GetServerPermissionRequestProcessor(permissions);
                navigationRequestProcessor = new RequestProcessorNavigationWrapper(processorWrapper);
            }
            processors.Add(typeof(ServerPermissionRequest), serverPermissionRequestProcessor);
            // Both server request types share one processor instance. Each key is added only once,
            // since Dictionary.Add throws on a duplicate type.
            processors.Add(typeof(DebuggableServerPermissionRequest), serverPermissionRequestProcessor);
            processors.Add(typeof(PermissionRequest), new PermissionRequestProcessorWrapper(processorWrapper, objectSpace, securitySystemInfo.AdapterFacade));
            processors.Add(typeof(ClientServer.SerializablePermissionRequest), new SerializablePermissionRequestProcessorWrapper(processorWrapper, objectSpace));
            processors.Add(typeof(NavigationPermissionRequest), navigationRequestProcessor);
            processors.Add(typeof(ClientServer.SerializableNavigationPermissionRequest), new SerializableNavigationPermissionRequestProcessorWrapper(processorWrapper, objectSpace));
            // This processor receives the dictionary itself rather than the wrapper, together with
            // a one-element array holding the current object space.
            processors.Add(typeof(ClientPermissionRequest), new ClientPermissionRequestProcessor(new IObjectSpace[] { objectSpace }, processors));
            // Runs after every built-in entry is in place, so subscribers see the complete set.
            OnCustomizeRequestProcessors(processors, permissions);
            return processors;
        }
        private IPermissionRequestProcessor GetPermissionRequestProcessor() {
            IPermissionRequestProcessor result;
            // The optimized path keeps permissions grouped by role and applies RolesMergingMode.
            // The other path flattens all roles into one list, for example [[a, b], [c]] becomes
            // [a, b, c], and is given no merging mode.
            if(securitySystemInfo.UseOptimizedPermissionRequestProcessor) {
                SelectCriteriaProcessor processor = CreateSelectCriteriaProcessor(securitySystemInfo.AssociationPermissionsMode);
                // Only Verbose tracing selects the logger variant, which adds a FilterLogger at
                // the level converted from the current switch.
                if(TraceLevel != TraceLevel.Verbose) {
                    result = new PermissionRequestProcessor(securitySystemInfo.PermissionsGroupedByRole, processor, securitySystemInfo.RolesMergingMode);
                }
                else {
                    result = new PermissionRequestProcessorLogger(securitySystemInfo.PermissionsGroupedByRole, processor, securitySystemInfo.RolesMergingMode,
                        new FilterLogger(Logger.ConvertToLogLevel(this.TraceLevel), Logger.Instance));
                }
            }
            else {
                IEnumerable<IOperationPermission> permissions = securitySystemInfo.PermissionsGroupedByRole.SelectMany(p => p);
                if(TraceLevel != TraceLevel.Verbose) {
                    result = new ServerPermissionPolicyRequestProcessor(permissions, securitySystemInfo.AssociationPermissionsMode);
                }
                else {
                    result = new ServerPermissionPolicyRequestProcessorLogger(permissions, securitySystemInfo.AssociationPermissionsMode, new FilterLogger(Logger.ConvertToLogLevel(this.TraceLevel), Logger.Instance));
                }
            }
            return result;
        }
        private IPermissionRequestProcessor GetServerPermissionRequestProcessor(IPermissionDictionary permissionDictionary) {
            Guard.ArgumentNotNull(permissionDictionary, "permissionDictionary");
            IPermissionRequestProcessor result;
            if(TraceLevel != TraceLevel.Verbose) {
                result = new ServerPermissionRequestProcessor(permissionDictionary);
            }
            else {
                result = new ServerPermissionRequestProcessorLogger(permissionDictionary, new FilterLogger(Logger.ConvertToLogLevel(this.TraceLevel), Logger.Instance));
            }
            // The switch is a static member of ServerPermissionRequestProcessor, so it applies
            // process-wide and not only to this result. When the modifier is None the switch is
            // left unchanged. Otherwise Manual sets it false, and any other mode, such as Auto,
            // sets it true.
            if(this.securitySystemInfo.EnableAutoAssociationPermissionsModifier != ObjectAccessModifier.None) {
                ServerPermissionRequestProcessor.UseAutoAssociationPermission =
                    securitySystemInfo.AssociationPermissionsMode != DevExpress.ExpressApp.Security.AssociationPermissionsMode.Manual;
            }
            return result;
        }
        private static SelectCriteriaProcessor CreateSelectCriteriaProcessor(AssociationPermissionsMode associationPermissionsMode) {
            // Manual mode gets the plain processor; every other mode gets the auto-association
            // variant.
            if(AssociationPermissionsMode.Manual == associationPermissionsMode) {
                return new SelectCriteriaProcessor(associationPermissionsMode);
            }
            return new AutoAssociationSelectCriteriaProcessor(associationPermissionsMode);
        }
        protected virtual void OnCustomizeRequestProcessors(IDictionary<Type, IPermissionRequestProcessor> processors, IPermissionDictionary permissionsDictionary) {
            CustomizeRequestProcessorsEventArgs args = new CustomizeRequestProcessorsEventArgs(processors, permissionsDictionary);
            // The args are built even when there are no subscribers. Handlers run in subscription
            // order against the same dictionary instance that CreateProcessors returns.
            if(CustomizeRequestProcessors != null) {
                CustomizeRequestProcessors(this, args);
            }
        }
    }
}
