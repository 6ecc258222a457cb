/*
 * Evaluates security criteria strings against objects through a SecurityContext, parsing each
 * distinct string once and reusing the parsed operator. Also provides helpers that walk a
 * session's chain of SessionObjectLayer parents.
 */
using System.Collections.Generic;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class SimpleSecurityExpressionEvaluator : ISecurityExpressionEvaluator {
        SecurityContext securityContext;
        IDictionary<string, CriteriaOperator> criteriaDictionary = new Dictionary<string, CriteriaOperator>();
        public SimpleSecurityExpressionEvaluator(SecurityContext securityContext) {
            Guard.ArgumentNotNull(securityContext, "securityContext");
            this.securityContext = securityContext;
        }
        public bool Fit(string criteriaString, object targetObject) {
            // A null or empty criteria string means no restriction, so Fit returns true.
            bool result = true;
            if (!string.IsNullOrEmpty(criteriaString)) {
                CriteriaOperator expression;
                // The cache is keyed by the exact string, so equivalent criteria written
                // differently are parsed and stored separately.
                if (!criteriaDictionary.TryGetValue(criteriaString, out expression)) {
                    expression = securityContext.ParseCriteriaOnParentSession(criteriaString);
                    criteriaDictionary.Add(criteriaString, expression);
                }
                var classInfo = securityContext.GetClassInfo(targetObject);
                result = securityContext.Fit(classInfo, expression, targetObject);
            }
            return result;
        }
    }
    public static class SessionHelper {
        /// <summary>
        /// Follows ParentSession through each SessionObjectLayer until it reaches a session whose
        /// layer is not one. For example, for A over B over C, it returns C.
        /// </summary>
        public static Session GetRealSession(Session session) {
            var result = session;
            if (session.ObjectLayer is SessionObjectLayer) {
                result = GetRealSession(((SessionObjectLayer)session.ObjectLayer).ParentSession);
            }
            return result;
        }
        /// <summary>
        /// Like GetRealSession, but it stops at the first session in the chain whose layer is a
        /// SecuredSessionObjectLayer; if there is none, it returns the bottom session.
        /// </summary>
        public static Session GetSession(Session session) {
            var result = session;
            if (session.ObjectLayer is SessionObjectLayer) {
                if (session.ObjectLayer is SecuredSessionObjectLayer) {
                    result = session;
                }else
                    result = GetSession(((SessionObjectLayer)session.ObjectLayer).ParentSession);
            }
            return result;
        }
    }
}
