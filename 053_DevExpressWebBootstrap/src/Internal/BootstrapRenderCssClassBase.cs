/*
 * Chooses a CSS class string at render time by looking up the current value of a global setting in
 * a per-instance key-to-class map, and falls back to a default class when the key is absent. The
 * base class holds the map and the lookup. The two subclasses fix the key type and read it from
 * BootstrapRenderUtils, one using BootstrapMode and one using BootstrapIconSet.
 */
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap.Internal {
    public abstract class BootstrapRenderCssClassBase<T> {
        /// <summary>
        /// Chains to the protected constructor first so the dictionary exists before any pairs are
        /// added; a repeated key in cssClasses throws from Dictionary.Add.
        /// </summary>
        public BootstrapRenderCssClassBase(string defaultCssClass, params KeyValuePair<T, string>[] cssClasses) : this() {
            DefaultCssClass = defaultCssClass;
            foreach(KeyValuePair<T, string> pair in cssClasses) {
                CssClasses.Add(pair.Key, pair.Value);
            }
        }
        protected BootstrapRenderCssClassBase() {
            CssClasses = new Dictionary<T, string>();
        }
        public string DefaultCssClass { get; private set; }
        public Dictionary<T, string> CssClasses { get; private set; }
        public abstract T SelectedKey { get; }
        /// <summary>
        /// SelectedKey is read again on every call, so one instance follows later changes to the
        /// global setting; a key mapped to null returns null, not the default.
        /// </summary>
        public override string ToString() {
            if(CssClasses.ContainsKey(SelectedKey))
                return CssClasses[SelectedKey];
            else
                return DefaultCssClass;
        }
    }
    public class BootstrapRenderCssClass : BootstrapRenderCssClassBase<BootstrapMode> {
        /// <summary>
        /// Example: new BootstrapRenderCssClass("btn-a", "btn-b") returns "btn-b" while
        /// BootstrapMode is Bootstrap4 and "btn-a" in every other mode.
        /// </summary>
        public BootstrapRenderCssClass(string cssClass, string bs4CssClass) : this(cssClass,
            new KeyValuePair<BootstrapMode, string>(BootstrapMode.Bootstrap4, bs4CssClass)) { }
        public BootstrapRenderCssClass(string defaultCssClass, params KeyValuePair<BootstrapMode, string>[] cssClasses) : base(defaultCssClass, cssClasses) { }
        public override BootstrapMode SelectedKey {
            get { return BootstrapRenderUtils.BootstrapMode; }
        }
    }
    public class BootstrapRenderIconCssClass : BootstrapRenderCssClassBase<BootstrapIconSet> {
        public BootstrapRenderIconCssClass(string cssClass, string embeddedCssClass) : this(cssClass,
            new KeyValuePair<BootstrapIconSet, string>(BootstrapIconSet.Embedded, embeddedCssClass)) { }
        public BootstrapRenderIconCssClass(string cssClass, string embeddedCssClass, string fontAwesomeCssClass) : this(cssClass,
            new KeyValuePair<BootstrapIconSet, string>(BootstrapIconSet.Embedded, embeddedCssClass),
            new KeyValuePair<BootstrapIconSet, string>(BootstrapIconSet.FontAwesome, fontAwesomeCssClass)) { }
        public BootstrapRenderIconCssClass(string defaultCssClass, params KeyValuePair<BootstrapIconSet, string>[] cssClasses) : base(defaultCssClass, cssClasses) { }
        public override BootstrapIconSet SelectedKey {
            get { return BootstrapRenderUtils.BootstrapIconSet; }
        }
    }
}
