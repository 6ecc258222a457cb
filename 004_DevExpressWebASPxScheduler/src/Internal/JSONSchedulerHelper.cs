/*
 * Converts time intervals to and from the client's JSON form, moving start times between client
 * and server time through the time zone helper.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Web;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
    public static class JSONSchedulerHelper {
        /// <summary>
        /// Expects a dictionary with "start" and "duration" entries. Start may already be a
        /// DateTime or a string parsed with the invariant culture; either way it is converted from
        /// client time before the interval is built.
        /// </summary>
        public static TimeInterval DeserializeInterval(object value, TimeZoneHelper timeZoneEngine) {
            var dictionary = (IDictionary)value;

            object startObj = dictionary["start"];
            DateTime start = DateTime.MinValue;
            if (startObj is DateTime)
                start = (DateTime)startObj;
            else
            {
                string startString = dictionary["start"].ToString();
                start = DateTime.Parse(startString, CultureInfo.InvariantCulture);
            }

            string durationString = dictionary["duration"].ToString();
            TimeSpan duration = SchedulerWebUtils.ToTimeSpan(durationString);
            return new TimeInterval(timeZoneEngine.FromClientTime(start), duration);
        }
        /// <summary>
        /// Returns only the two key/value pairs, with single-quoted keys and no enclosing braces,
        /// so the caller must wrap them in an object literal.
        /// </summary>
        public static string SerializeInterval(TimeInterval interval, TimeZoneHelper timeZoneEngine) {
            string start = SchedulerWebUtils.ToJavaScriptDate(timeZoneEngine.ToClientTime(interval.Start));
            string duration = SchedulerWebUtils.ToJavaScriptDurationString(interval.Duration);
            return String.Format("'start':{0},'duration':{1}", start, duration);
        }
    }
}
