/*
 * Splits dot-separated binding paths into their first segment, the rest after it, and every proper
 * prefix. It also builds such a path from the chain of members that a member info reports.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.DC;
using System.Linq;

namespace DevExpress.ExpressApp.Mobile {
    public static class BindingPathStringExtensions {
        /// <summary>
        /// Splitting with a count of 2 keeps any further dots in the second piece, so "A.B.C" gives
        /// "A".
        /// </summary>
        public static string PathHead(this string path) { return path.Split(new[] { '.' }, 2).FirstOrDefault(); }
        /// <summary>
        /// For "A.B.C" this returns "B.C". A path with no dot returns null, not an empty string.
        /// </summary>
        public static string PathTail(this string path) {
            string[] splittedPath = path.Split(new[] { '.' }, 2);
            if (splittedPath.Length == 2) {
                return splittedPath[1];
            }
            return null;
        }        
        /// <summary>
        /// Builds each prefix that stops before the last segment, so "A.B.C" gives ["A", "A.B"] and
        /// a path with no dot gives an empty list.
        /// </summary>
        public static List<string> PriorPaths(this string propertyPath) {
            var pathParts = propertyPath.Split('.');          
            var priorPaths = new List<string>();
            for (int i = 0; i < pathParts.Length - 1; i++) {
                string priorPath = "";
                for (int k = 0; k <= i; k++) {
                    priorPath += "." + pathParts[k];
                }
                priorPaths.Add(priorPath.TrimStart('.'));
            }
            return priorPaths;
        }               
        /// <summary>
        /// Joins the names of the members from GetPath with dots, then trims the leading dot that
        /// the loop adds.
        /// </summary>
        public static string GetPathString(IMemberInfo memberInfo) {
            string masterPropertyBindingPath = "";
            foreach (IMemberInfo member in memberInfo.GetPath()) {
                masterPropertyBindingPath += "." + member.Name;
            }
            return masterPropertyBindingPath.TrimStart('.');
        }
    }
}
