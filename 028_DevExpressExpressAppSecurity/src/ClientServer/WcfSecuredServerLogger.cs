/*
 * Wraps each data-server call of WcfSecuredServer in logging. Each override reports the start of
 * the operation, delegates to the base class, then reports the result. If the base call or either
 * report throws, the exception is formatted, written to the same logger and rethrown with its
 * original stack trace, so callers see the same failure they would see without logging. The logger
 * passed at construction is the only added state and is shared by all overrides. Authentication
 * follows a separate path: after the base class authenticates, the current user name is logged.
 */
namespace DevExpress.ExpressApp.Security.ClientServer {
    using System;
    using System.Collections.Generic;
    using System.ServiceModel;
    using System.ServiceModel.Configuration;
    using DevExpress.ExpressApp.MiddleTier;
    using DevExpress.ExpressApp.Utils;
    using DevExpress.Xpo;
    using DevExpress.Xpo.Helpers;
    using DevExpress.Persistent.Base;
    using DevExpress.Data.Helpers;
    using DevExpress.Data.Filtering;

    /// <summary>
    /// Adds only log entries to the secured server, so the results and exceptions of every override
    /// reach the caller as the base class produced them.
    /// </summary>
    public class WcfSecuredServerLogger : WcfSecuredServer {
        /// <summary>
        /// Receives every begin, end, exception and user-name entry. It is set once in the
        /// five-argument constructor and never reassigned.
        /// </summary>
        private ILogger logger;
        /// <summary>
        /// Any attempt to build the server without arguments fails at once. An instance can
        /// therefore only come from the constructor below, which always supplies a logger and
        /// base-class arguments.
        /// </summary>
        public WcfSecuredServerLogger() {
            throw new NotSupportedException();
        }
        /// <summary>
        /// Every argument but the logger goes unchanged to WcfSecuredServer, so logging does not
        /// alter how data is loaded or secured.
        /// </summary>
        public WcfSecuredServerLogger(IDataLayer dataLayer, IDataServerSecurity serverSecurity, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode, ILogger logger) : base(dataLayer, serverSecurity, allowICommandChannelDoWithSecurityContext, contextMode) {
            // A null logger is rejected here. Each override's catch block calls logger.Log without
            // its own null check, so without this check a missing logger would only surface when
            // an operation failed.
            Guard.ArgumentNotNull(logger, "logger");
            this.logger = logger;
        }
        /// <summary>
        /// This is the pattern every override below repeats: a begin entry, the base call, then an
        /// end entry with the result. The end entry is written only when the base call returns. A
        /// failed call leaves a begin entry followed by an exception report and no end entry.
        /// </summary>
        public override bool CanLoadCollectionObjects() {
            bool result;
            try {
                SecurityLogHelper.ReportOperationBegin("CanLoadCollectionObjects", logger);
                result = base.CanLoadCollectionObjects();
                SecurityLogHelper.ReportOperationEnd("CanLoadCollectionObjects", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The deletions, saves and security data pass through untouched. Only the returned
        /// SerializableSecurityObjectResult goes to the end report; the incoming stubs are not
        /// logged.
        /// </summary>
        public override SerializableSecurityObjectResult CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, IEnumerable<MiddleTierSecurityObject> securityObjectsData) {
            SerializableSecurityObjectResult result;
            try {
                SecurityLogHelper.ReportOperationBegin("CommitObjects", logger);
                result = base.CommitObjects(dictionary, objectsForDelete, objectsForSave, lockingOption, securityObjectsData);
                SecurityLogHelper.ReportOperationEnd("CommitObjects", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// This operation returns nothing, so the end report receives null as its result. Logoff
        /// and Logon follow the same convention.
        /// </summary>
        public override void CreateObjectType(string assemblyName, string typeName) {
            try {
                SecurityLogHelper.ReportOperationBegin("CreateObjectType", logger);
                base.CreateObjectType(assemblyName, typeName);
                SecurityLogHelper.ReportOperationEnd("CreateObjectType", null, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
        }
        /// <summary>
        /// This is the only override that adds an argument to the begin entry. The command name is
        /// reported under "command", while args reach the base call but are not logged.
        /// </summary>
        public override object Do(string command, object args) {
            object result;
            try {
                SecurityLogHelper.ReportOperationBegin("Do", logger, new Arg("command", command));
                result = base.Do(command, args);
                SecurityLogHelper.ReportOperationEnd("Do", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The queries array is not logged, so the log shows only the operation name and the
        /// returned result.
        /// </summary>
        public override SerializableSecurityObjectResult GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
            SerializableSecurityObjectResult result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetObjectsByKey", logger);
                result = base.GetObjectsByKey(dictionary, queries);
                SecurityLogHelper.ReportOperationEnd("GetObjectsByKey", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// Paired with GetParentObjectsToSave below. Both take no input and log only the collection
        /// that the base class returns.
        /// </summary>
        public override SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete() {
            SerializableObjectLayerResult<XPObjectStubCollection> result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetParentObjectsToDelete", logger);
                result = base.GetParentObjectsToDelete();
                SecurityLogHelper.ReportOperationEnd("GetParentObjectsToDelete", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave() {
            SerializableObjectLayerResult<XPObjectStubCollection> result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetParentObjectsToSave", logger);
                result = base.GetParentObjectsToSave();
                SecurityLogHelper.ReportOperationEnd("GetParentObjectsToSave", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The string array from the base class is reported as is and then returned.
        /// </summary>
        public override string[] GetParentTouchedClassInfos() {
            string[] result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetParentTouchedClassInfos", logger);
                result = base.GetParentTouchedClassInfos();
                SecurityLogHelper.ReportOperationEnd("GetParentTouchedClassInfos", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The permission sets are handed to the end report exactly as the base class returns them,
        /// and the same object is then returned to the caller.
        /// </summary>
        public override IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions() {
            IEnumerable<IEnumerable<IOperationPermission>> result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetSecurityPermissions", logger);
                result = base.GetSecurityPermissions();
                SecurityLogHelper.ReportOperationEnd("GetSecurityPermissions", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override SecurityStrategyServerInfo GetSecurityStrategyInfo() {
            SecurityStrategyServerInfo result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetSecurityStrategyInfo", logger);
                result = base.GetSecurityStrategyInfo();
                SecurityLogHelper.ReportOperationEnd("GetSecurityStrategyInfo", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// GetUserId and GetUserName log their results the same way as the data operations, through
        /// the end report.
        /// </summary>
        public override object GetUserId() {
            object result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetUserId", logger);
                result = base.GetUserId();
                SecurityLogHelper.ReportOperationEnd("GetUserId", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override string GetUserName() {
            string result;
            try {
                SecurityLogHelper.ReportOperationBegin("GetUserName", logger);
                result = base.GetUserName();
                SecurityLogHelper.ReportOperationEnd("GetUserName", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// Both IsGranted overloads report under the same operation name. The log therefore does
        /// not distinguish this list form from the single-request form below.
        /// </summary>
        public override IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) {
            IList<bool> result;
            try {
                SecurityLogHelper.ReportOperationBegin("IsGranted", logger);
                result = base.IsGranted(permissionRequests);
                SecurityLogHelper.ReportOperationEnd("IsGranted", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override bool IsGranted(IPermissionRequest permissionRequest) {
            bool result;
            try {
                SecurityLogHelper.ReportOperationBegin("IsGranted", logger);
                result = base.IsGranted(permissionRequest);
                SecurityLogHelper.ReportOperationEnd("IsGranted", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// IsParentObjectToDelete and IsParentObjectToSave log only the bool result; the object
        /// stub being checked is not reported.
        /// </summary>
        public override bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject) {
            bool result;
            try {
                SecurityLogHelper.ReportOperationBegin("IsParentObjectToDelete", logger);
                result = base.IsParentObjectToDelete(dictionary, theObject);
                SecurityLogHelper.ReportOperationEnd("IsParentObjectToDelete", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject) {
            bool result;
            try {
                SecurityLogHelper.ReportOperationBegin("IsParentObjectToSave", logger);
                result = base.IsParentObjectToSave(dictionary, theObject);
                SecurityLogHelper.ReportOperationEnd("IsParentObjectToSave", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The reference property name and owner stub are passed to the base call but do not appear
        /// in the log.
        /// </summary>
        public override SerializableSecurityObjectResult LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
            SerializableSecurityObjectResult result;
            try {
                SecurityLogHelper.ReportOperationBegin("LoadCollectionObjects", logger);
                result = base.LoadCollectionObjects(dictionary, refPropertyName, ownerObject);
                SecurityLogHelper.ReportOperationEnd("LoadCollectionObjects", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// Like IsGranted, both LoadDelayedProperties overloads log under one name. This one takes
        /// several properties of one object; the next takes one property of many objects.
        /// </summary>
        public override SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
            SerializableObjectLayerResult<object[]> result;
            try {
                SecurityLogHelper.ReportOperationBegin("LoadDelayedProperties", logger);
                result = base.LoadDelayedProperties(dictionary, theObject, props);
                SecurityLogHelper.ReportOperationEnd("LoadDelayedProperties", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        public override SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
            SerializableObjectLayerResult<object[]> result;
            try {
                SecurityLogHelper.ReportOperationBegin("LoadDelayedProperties", logger);
                result = base.LoadDelayedProperties(dictionary, objects, property);
                SecurityLogHelper.ReportOperationEnd("LoadDelayedProperties", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// The query array is not logged; only the returned result reaches the end report.
        /// </summary>
        public override SerializableSecurityObjectResult LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
            SerializableSecurityObjectResult result;
            try {
                SecurityLogHelper.ReportOperationBegin("LoadObjects", logger);
                result = base.LoadObjects(dictionary, queries);
                SecurityLogHelper.ReportOperationEnd("LoadObjects", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// Logoff and Logon report null as their result. If the base call fails, the exception
        /// report is the only entry that follows the begin entry.
        /// </summary>
        public override void Logoff() {
            try {
                SecurityLogHelper.ReportOperationBegin("Logoff", logger);
                base.Logoff();
                SecurityLogHelper.ReportOperationEnd("Logoff", null, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
        }
        public override void Logon() {
            try {
                SecurityLogHelper.ReportOperationBegin("Logon", logger);
                base.Logon();
                SecurityLogHelper.ReportOperationEnd("Logon", null, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
        }
        /// <summary>
        /// The PurgeResult from the base class is reported and then returned unchanged.
        /// </summary>
        public override PurgeResult Purge() {
            PurgeResult result;
            try {
                SecurityLogHelper.ReportOperationBegin("Purge", logger);
                result = base.Purge();
                SecurityLogHelper.ReportOperationEnd("Purge", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }        
        /// <summary>
        /// The projection properties, group properties and group criteria are not logged. Only the
        /// object[][] rows that come back go to the end report.
        /// </summary>
        public override object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query,
            CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria) {
            object[][] result;
            try {
                SecurityLogHelper.ReportOperationBegin("SelectData", logger);
                result = base.SelectData(dictionary, query, properties, groupProperties, groupCriteria);
                SecurityLogHelper.ReportOperationEnd("SelectData", result, logger);
            }
            catch(Exception ex) { logger.Log(Tracing.FormatExceptionReportDefault(ex)); throw; }
            return result;
        }
        /// <summary>
        /// Unlike the other overrides, this one has no begin or end reports and no catch block. If
        /// base.Authenticate throws, nothing is logged here and the exception propagates unchanged.
        /// </summary>
        protected override void Authenticate() {
            base.Authenticate();
            // SecuritySystem.CurrentUserName is read only after base.Authenticate returns. The
            // entry goes straight to the logger with LogLevel.External and the number shown, not
            // through SecurityLogHelper.
            logger.Log("UserName: " + SecuritySystem.CurrentUserName, LogLevel.External, 600);
        }
    }
}
