/*
 * Stores MiddleTierSecurityObject entries in a dictionary keyed by the pair of their type string
 * and key string, so callers can add snapshots in bulk and later fetch one by both strings.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class MiddleTierSecurityObjectsCache {
        System.Collections.Generic.Dictionary<Tuple<string, string>, MiddleTierSecurityObject> securityObjectsDictionary;
        public MiddleTierSecurityObjectsCache() {
            securityObjectsDictionary = new Dictionary<Tuple<string, string>, MiddleTierSecurityObject>();
        }
        public MiddleTierSecurityObject Find(string stringType, string objectKey) {
            MiddleTierSecurityObject result = null;
            Tuple<string, string> key = GetKey(stringType, objectKey);
            // When no entry matches, TryGetValue leaves result null, so Find returns null rather
            // than throwing.
            securityObjectsDictionary.TryGetValue(key, out result);
            return result;
        }
        public IEnumerable<MiddleTierSecurityObject> GetObjects() {
            // ToArray copies the values, so callers can enumerate the result while later Add calls
            // change the dictionary.
            return securityObjectsDictionary.Values.ToArray();
        }
        public void Add(MiddleTierSecurityObject securityObject) {
            var key = GetKey(securityObject.StringType, securityObject.StringKey);
            // Indexer assignment replaces any entry with the same type and key, so with duplicates
            // in AddRange the last one wins.
            securityObjectsDictionary[key] = securityObject;
        }
        public void AddRange(IEnumerable<MiddleTierSecurityObject> securityObjects) {
            foreach (var securityObject in securityObjects) {
                Add(securityObject);
            }
        }
        private static Tuple<string, string> GetKey(string stringType, string objectKey) {
            // Tuple compares both strings by value, so keys built separately from equal strings
            // find the same entry.
            return Tuple.Create(stringType, objectKey);
        }
    }
}
