/*
 * Wraps the base permission request processor so that its permission check and its two criteria
 * lookups are logged. Each of the three overrides writes a begin record with the call name and its
 * arguments, delegates to the base implementation, and then writes an end record with the result.
 * If the base call throws, the exception report is logged at Critical level with code 600 and the
 * exception is rethrown. Both constructors pass their other arguments to the base and only add the
 * logger.
 */
using System.Collections.Generic;
using DevExpress.ExpressApp.MiddleTier;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Utils;
namespace DevExpress.ExpressApp.Security {
	public class PermissionRequestProcessorLogger : PermissionRequestProcessor {
		readonly ILogger logger;
		public PermissionRequestProcessorLogger(IEnumerable<IEnumerable<IOperationPermission>> permissionsProvider, SelectCriteriaProcessor criteriaProcessor, ILogger logger) : base(permissionsProvider, criteriaProcessor) {
			this.logger = logger;
		}
		public PermissionRequestProcessorLogger(IEnumerable<IEnumerable<IOperationPermission>> permissionsProvider, SelectCriteriaProcessor criteriaProcessor, RolesMergingMode rolesMergingMode, ILogger logger) : base(permissionsProvider, criteriaProcessor, rolesMergingMode) {
			this.logger = logger;
		}
		protected override bool IsGrantedCore(ServerPermissionRequest serverPermissionRequest) {
			SecurityLogHelper.ReportOperationBegin("IsGrantedCore", logger, new Arg("serverPermissionRequest", serverPermissionRequest), 
				new Arg("serverPermissionRequest.MemberName", serverPermissionRequest.MemberName), 
				new Arg("serverPermissionRequest.ObjectType", serverPermissionRequest.ObjectType), 
				new Arg("serverPermissionRequest.Operation", serverPermissionRequest.Operation), 
				new Arg("serverPermissionRequest.TargetObject", serverPermissionRequest.TargetObject), 
				new Arg("serverPermissionRequest.ObjectSpace", serverPermissionRequest.ObjectSpace), 
				new Arg("serverPermissionRequest.PermissionDictionary", serverPermissionRequest.PermissionDictionary));
			bool result;
			try {
				// The end record is written only when the base call returns; on failure the catch
				// block writes the exception report instead, so each begin record is followed by
				// one of the two.
				result = base.IsGrantedCore(serverPermissionRequest);
				SecurityLogHelper.ReportOperationEnd("IsGrantedCore", result, logger);
			} catch(System.Exception e) {
				logger.Log(Tracing.FormatExceptionReportDefault(e), LogLevel.Critical, 600);
				// A bare throw keeps the original stack trace, so callers see the same exception
				// they would get without the logging layer.
				throw;
			}
			return result;
		}
		public override IList<string> GetObjectCriteria(System.Type type) {
			SecurityLogHelper.ReportOperationBegin("GetObjectCriteria", logger, new Arg("type", type));
			IList<string> result;
			try {
				result = base.GetObjectCriteria(type);
				SecurityLogHelper.ReportOperationEnd("GetObjectCriteria", result, logger);
			} catch(System.Exception e) {
				logger.Log(Tracing.FormatExceptionReportDefault(e), LogLevel.Critical, 600);
				throw;
			}
			return result;
		}
		public override IList<string> GetMemberCriteria(System.Type type, string memberName) {
			SecurityLogHelper.ReportOperationBegin("GetMemberCriteria", logger, new Arg("type", type), new Arg("memberName", memberName));
			IList<string> result;
			try {
				result = base.GetMemberCriteria(type, memberName);
				SecurityLogHelper.ReportOperationEnd("GetMemberCriteria", result, logger);
			} catch(System.Exception e) {
				logger.Log(Tracing.FormatExceptionReportDefault(e), LogLevel.Critical, 600);
				throw;
			}
			return result;
		}
	}
}
