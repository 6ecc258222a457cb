/*
 * Defines the CSS-class holders for the Bootstrap check box and radio button, a web.config section
 * and the resolver that reads Bootstrap settings from it, and two design-time type converters.
 * BootstrapConfigurationSettings is the static entry point the rest of the library reads; it
 * forwards every query to a swappable IBootstrapConfiguration whose default implementation checks
 * three config sources in a fixed order. HtmlColorListConverter turns comma-separated color text
 * into a Color array and back. BootstrapResolutionConverter lets an integer property be edited by
 * BootstrapResolution names while still accepting any integer.
 */
namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Drawing;
    using System.Web.UI;
    using DevExpress.Web;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>
    /// Maps the generic Control class onto the base class's CheckBox slot, so setting either
    /// property changes the same value.
    /// </summary>
    public class BootstrapCheckBoxCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapCheckBoxCssClasses(ASPxWebControl control) : base(control) { }

        [DefaultValue(""), Localizable(false), AutoFormatEnable,
        NotifyParentProperty(true), Description("Gets or sets the name of a CSS class applied to the Check Box control's root element.")]
        public override string Control {
            get { return CheckBox; }
            set { CheckBox = value; }
        }

        /// <summary>
        /// Hides the inherited Caption from the property grid, IntelliSense and markup
        /// serialization; the getter and setter still pass straight through to the base value.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
        public new string Caption {
            get { return base.Caption; }
            set { base.Caption = value; }
        }
    }

    /// <summary>
    /// Same shape as the check box holder, except Control is backed by the base class's RadioButton
    /// slot.
    /// </summary>
    public class BootstrapRadioButtonCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapRadioButtonCssClasses(ASPxWebControl control) : base(control) { }

        [
        Localizable(false), NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Radio Button control's root element."), DefaultValue("")
        ]
        public override string Control {
            get { return RadioButton; }
            set { RadioButton = value; }
        }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new string Caption {
            get { return base.Caption; }
            set { base.Caption = value; }
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Configuration;
    using System.ComponentModel;

    /// <summary>
    /// Maps the &lt;bootstrap&gt; element nested under the devExpress section group; each property
    /// reads its attribute through the ConfigurationSection indexer, which supplies the declared
    /// default when the attribute is absent.
    /// </summary>
    public class BootstrapConfigurationSection : ConfigurationSection {
        public const string SectionName = "bootstrap";
        public const string BootstrapModeAttribute = "mode";
        public const string BootstrapIconSetAttribute = "iconSet";

        [ConfigurationProperty(BootstrapModeAttribute, DefaultValue = BootstrapMode.Bootstrap3), Description("")]
        public BootstrapMode Mode {
            get {
                return (BootstrapMode)this[BootstrapModeAttribute];
            }
            set {
                this[BootstrapModeAttribute] = value;
            }
        }

        [ConfigurationProperty(BootstrapIconSetAttribute, DefaultValue = BootstrapIconSet.Embedded), Description("")]
        public BootstrapIconSet IconSet {
            get {
                return (BootstrapIconSet)this[BootstrapIconSetAttribute];
            }
            set {
                this[BootstrapIconSetAttribute] = value;
            }
        }

        /// <summary>
        /// Returns null when no section is registered at devExpress/bootstrap or the registered one
        /// is of another type, because the result is cast with 'as'; callers must check for null.
        /// </summary>
        public static BootstrapConfigurationSection Get() {
            string sectionPath = "devExpress" + '/' + SectionName;
            return ConfigurationManager.GetSection(sectionPath) as BootstrapConfigurationSection;
        }
    }
}

namespace DevExpress.Web.Bootstrap.Internal {
    using System;
    using System.Configuration;
    using System.Web;
    using System.Web.Configuration;
    using System.Web.Hosting;
    using DevExpress.Web;
    using DevExpress.Web.Internal;
    using DevExpress.Web.Resources;
    using DevExpress.Web.Bootstrap;

    /// <summary>
    /// Static facade whose backing Configuration has an internal setter, so code inside the
    /// assembly can swap the source; the static constructor installs the web.config reader before
    /// any member is first used.
    /// </summary>
    public class BootstrapConfigurationSettings {
        internal static IBootstrapConfiguration Configuration { get; set; }

        static BootstrapConfigurationSettings() {
            Configuration = new BootstrapConfigurationWebConfigSettings();
        }

        public static BootstrapMode BootstrapMode { get { return Configuration.BootstrapMode; } }
        public static BootstrapIconSet BootstrapIconSet { get { return Configuration.BootstrapIconSet; } }
        public static bool UseLegacyClientAPI { get { return Configuration.UseLegacyClientAPI; } }
    }

    /// <summary>
    /// Resolves each setting again on every property access; nothing is cached here, so a change to
    /// the config that the configuration system picks up shows on the next read.
    /// </summary>
    public class BootstrapConfigurationWebConfigSettings : IBootstrapConfiguration {
        public const string BootstrapModeKey = "DXBootstrapMode";
        public const string BootstrapIconSetKey = "DXBootstrapIconSet";

        /// <summary>
        /// Precedence is the bootstrap section first, then a non-empty BootstrapMode on the general
        /// DevExpress settings section, then the DXBootstrapMode app setting, then Bootstrap3. For
        /// example, with no section and an app setting of "Bootstrap4", the third branch parses and
        /// returns that name. Enum.Parse throws on a name that is not a member, so a bad value
        /// fails rather than falling back.
        /// </summary>
        public BootstrapMode BootstrapMode {
            get {
                var section = BootstrapConfigurationSection.Get();
                var dxSection = SettingsConfigurationSection.Get();
                var appSection = ConfigurationManager.AppSettings[BootstrapModeKey];
                // Once the section exists, its Mode wins even when the attribute was omitted, in
                // which case its default Bootstrap3 is returned and the lower sources are never
                // checked.
                if(section != null) return section.Mode;
                if(dxSection != null && !string.IsNullOrEmpty(dxSection.BootstrapMode))
                    return (BootstrapMode)Enum.Parse(typeof(BootstrapMode), dxSection.BootstrapMode);
                else if(!string.IsNullOrEmpty(appSection))
                    return (BootstrapMode)Enum.Parse(typeof(BootstrapMode), appSection);
                else
                    return BootstrapMode.Bootstrap3;
            }
        }
        /// <summary>
        /// Same cascade as BootstrapMode but with only two sources, the bootstrap section and the
        /// DXBootstrapIconSet app setting, falling back to Embedded.
        /// </summary>
        public BootstrapIconSet BootstrapIconSet {
            get {
                var section = BootstrapConfigurationSection.Get();
                var appSection = ConfigurationManager.AppSettings[BootstrapIconSetKey];
                if(section != null) return section.IconSet;
                if(!string.IsNullOrEmpty(appSection))
                    return (BootstrapIconSet)Enum.Parse(typeof(BootstrapIconSet), appSection);
                else return BootstrapIconSet.Embedded;
            }
        }
        /// <summary>
        /// Explicit interface member, reachable only through IBootstrapConfiguration; this source
        /// always reports false.
        /// </summary>
        bool IBootstrapConfiguration.UseLegacyClientAPI {
            get { return false; }
        }
    }
}

namespace DevExpress.Web.Bootstrap {
    using System;
    using System.Linq;
    using System.Drawing;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.ComponentModel.Design.Serialization;
    using System.Globalization;
    using System.Text.RegularExpressions;
    using System.Web.UI.Design;
    using System.Web.UI.WebControls;
    using DevExpress.Web.Bootstrap.Internal;
    using DevExpress.Utils;
    using DevExpress.Web;
    using DevExpress.Web.Internal;

    /// <summary>
    /// Parses text such as "red, rgba(0,0,0,0.5), #fff" into a Color array and writes arrays back
    /// as comma-separated text.
    /// </summary>
    public class HtmlColorListConverter : StringListConverter {
        /// <summary>
        /// Matches hex notations of 3, 4, 6 or 8 digits and rgb()/rgba() calls; these are found
        /// first because rgb forms contain commas of their own.
        /// </summary>
        protected internal const string HtmlColorPattern = @"(#(?:[0-9a-fA-F]{2}){2,4}|#[0-9a-fA-F]{3}|(?:rgba?)\((?:\d+%?(?:deg|rad|grad|turn)?(?:,|\s)+){2,3}[\s\/]*[\d\.]+%?\))";
        Regex colorRegex = new Regex(HtmlColorPattern);

        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType) {
            return destinationType == typeof(Color[]) || base.CanConvertTo(context, destinationType);
        }

        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object sourceObj) {
            if(sourceObj is string) {
                var source = (string)sourceObj;
                string emptySymbol = "<Empty>";
                List<Color> colorList = new List<Color>();
                Queue<string> colors = new Queue<string>();
                MatchCollection matches = colorRegex.Matches(source);
                // Each color match becomes a placeholder before splitting on commas, so inner
                // commas cannot break a value apart. Traced: the example text becomes "red,
                // <Empty>, <Empty>", splits into three pieces, and the two placeholders are
                // refilled in order from the queue with the rgba text and "#fff".
                string enumString = colorRegex.Replace(source, emptySymbol);
                string[] values = enumString.Split(',');
                foreach(var m in matches)
                    colors.Enqueue(((Match)m).Value);
                for(int i = 0; i < values.Length; i++) {
                    Color color = Color.Empty;
                    values[i] = values[i].Trim();
                    if(values[i].Equals(emptySymbol))
                        values[i] = colors.Dequeue();
                    // Tries the general color parser first and falls back to the RGBA parser; a
                    // piece that still yields Color.Empty is dropped, so the result can be shorter
                    // than the list of pieces.
                    if(!ColorUtils.TryParseColor(values[i], ref color))
                        color = ColorUtils.ParseRGBAColor(values[i]);
                    if(!color.Equals(Color.Empty))
                        colorList.Add(color);
                }
                return colorList.ToArray();
            }
            return base.ConvertFrom(context, culture, sourceObj);
        }
        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object destinationObj, Type destinationType) {
            object retObject = null;
            if(destinationObj is Color[]) {
                Color[] colors = (Color[])destinationObj;
                // Named or known colors keep their name, others become lowercase HTML, e.g. a
                // custom orange yields "#ff8000".
                var csvColors = colors.Select(c => !c.IsNamedColor ? !c.IsKnownColor ? ColorTranslator.ToHtml(c).ToLowerInvariant() : c.Name : c.Name).ToArray();
                if(destinationType == typeof(string[]))
                    retObject = csvColors;
                else {
                    var csvPattern = String.Join(", ", csvColors);
                    // For an InstanceDescriptor request the joined text is wrapped in a
                    // one-element string array; any other destination type leaves retObject null
                    // and goes to the base converter.
                    if(destinationType == typeof(InstanceDescriptor))
                        retObject = new string[] { csvPattern };
                    else if(destinationType == typeof(string))
                        retObject = csvPattern;
                }
            }
            return retObject ?? base.ConvertTo(context, culture, destinationObj, destinationType);
        }
    }

    /// <summary>
    /// Offers the BootstrapResolution members as suggestions, but GetStandardValuesExclusive
    /// returns false so the designer accepts any integer.
    /// </summary>
    public class BootstrapResolutionConverter : Int32Converter {
        public override bool GetStandardValuesExclusive(ITypeDescriptorContext context) {
            return false;
        }

        public override bool GetStandardValuesSupported(ITypeDescriptorContext context) {
            return true;
        }

        public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
            return new StandardValuesCollection(Enum.GetValues(typeof(BootstrapResolution)));
        }

        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value) {
            BootstrapResolution result;
            // Enum.TryParse also accepts numeric text, so "768" and a member name both succeed
            // here and return the integer; other text goes to the Int32Converter parser.
            if(value is string && Enum.TryParse((string)value, out result))
                return (int)result;
            return base.ConvertFrom(context, culture, value);
        }

        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) {
                // Enum.GetName returns null for an integer that is not a member, so such values
                // fall through to plain numeric formatting by the base converter.
                string s = Enum.GetName(typeof(BootstrapResolution), value);
                if(!String.IsNullOrEmpty(s))
                    return s;
            }
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
}
