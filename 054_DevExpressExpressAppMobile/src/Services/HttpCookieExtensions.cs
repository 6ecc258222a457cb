/*
 * Converts between raw cookie header text and HttpCookie objects. ParseCookies turns a Cookie
 * request header into a dictionary keyed by name. ToSetCookieHeader writes one cookie back as
 * Set-Cookie header text and uses FormatHttpCookieDateTime for the expiry.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Web;

namespace DevExpress.ExpressApp.Mobile.Services {
    public static class HttpCookieExtensions {
        public static Dictionary<string, HttpCookie> ParseCookies(string cookieHeader) {
            Dictionary<string, HttpCookie> parsedCookies = new Dictionary<string, HttpCookie>();
            if (!String.IsNullOrEmpty(cookieHeader)) {
                // Parts are split on ';' with empty entries dropped, and each part only on its
                // first '='. So "a=1; b=x=y" yields a=1 and b="x=y". Parts without '=' are
                // skipped, and a repeated name keeps its last value. A null or empty header gives
                // an empty dictionary.
                string[] parts = cookieHeader.Split(new char[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
                foreach (string part in parts) {
                    string[] pair = part.Split(new char[] { '=' }, 2);
                    if (pair.Length == 2) {
                        string cookieName = pair[0].Trim(' ');
                        string cookieValue = pair[1].Trim(' ');
                        parsedCookies[cookieName] = new HttpCookie(cookieName, cookieValue);
                    }
                }
            }

            return parsedCookies;
        }

        public static string ToSetCookieHeader(this HttpCookie cookie) {
			StringBuilder sb = new StringBuilder();
			if(!String.IsNullOrEmpty(cookie.Name)) {
				sb.Append(cookie.Name);
				sb.Append('=');
			}
			if(cookie.Values.Count > 0) {
				sb.Append(cookie.Values.ToString());
			}
			if(!String.IsNullOrEmpty(cookie.Domain)) {
				sb.Append("; domain=");
				sb.Append(cookie.Domain);
			}
			// DateTime.MinValue means no expiry was set, so no expires attribute is written.
			if(cookie.Expires != DateTime.MinValue) {
                sb.Append("; expires=");
                sb.Append(FormatHttpCookieDateTime(cookie.Expires));
			}
			if(!String.IsNullOrEmpty(cookie.Path)) {
				sb.Append("; path=");
				sb.Append(cookie.Path);
			}
			if(cookie.Secure) {
				sb.Append("; secure");
			}
			if(cookie.HttpOnly) {
				sb.Append("; HttpOnly");
			}
			return sb.ToString();
		}

        internal static string FormatHttpCookieDateTime(DateTime dt) {
            // Only dates more than one day inside the DateTime range are converted to UTC, which
            // keeps the conversion from overflowing at MinValue or MaxValue. The text is labelled
            // GMT either way, in the form day name, dd-MMM-yyyy, HH:mm:ss.
            if (dt < DateTime.MaxValue.AddDays(-1) && dt > DateTime.MinValue.AddDays(1)) {
                dt = dt.ToUniversalTime();
            }

            return dt.ToString("ddd, dd-MMM-yyyy HH':'mm':'ss 'GMT'", DateTimeFormatInfo.InvariantInfo);
        }
    }
}
