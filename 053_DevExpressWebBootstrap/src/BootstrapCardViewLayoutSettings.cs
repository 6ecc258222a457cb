/*
 * Holds column spans for cards at five screen size tiers in the Bootstrap card view. Every setter
 * checks the value against 0 to 12, stores it in the property state under its own key with 0 as
 * the default, and then calls Changed. Assign copies the base state first and then all five spans
 * from another instance of this type.
 */
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewLayoutSettings : PropertiesBase {
        public BootstrapCardViewLayoutSettings(ASPxCardView grid) : base(grid) { }

        [Category("Layout"),DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution less than 576px.")]
        public int CardColSpanXs {
            // Reads the stored span and returns 0 when nothing has been stored under this key,
            // matching DefaultValue(0).
            get { return GetIntProperty("CardColSpanXs", 0); }
            set {
                // The range check runs before any state changes, so a value such as 13 is checked
                // before it could be stored; both 0 and 12 are inside the range.
                CommonUtils.CheckValueRange(value, 0, 12, "CardColSpanXs");
                SetIntProperty("CardColSpanXs", 0, value);
                // Changed runs only after the new value is stored, so anything it triggers sees
                // the updated span.
                Changed();
            }
        }
        [Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 576px.")]
        public int CardColSpanSm {
            get { return GetIntProperty("CardColSpanSm", 0); }
            set {
                CommonUtils.CheckValueRange(value, 0, 12, "CardColSpanSm");
                SetIntProperty("CardColSpanSm", 0, value);
                Changed();
            }
        }
        [Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 768px.")]
        public int CardColSpanMd {
            get { return GetIntProperty("CardColSpanMd", 0); }
            set {
                CommonUtils.CheckValueRange(value, 0, 12, "CardColSpanMd");
                SetIntProperty("CardColSpanMd", 0, value);
                Changed();
            }
        }
        [Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 992px.")]
        public int CardColSpanLg {
            get { return GetIntProperty("CardColSpanLg", 0); }
            set {
                CommonUtils.CheckValueRange(value, 0, 12, "CardColSpanLg");
                SetIntProperty("CardColSpanLg", 0, value);
                Changed();
            }
        }
        [Category("Layout"), DefaultValue(0), NotifyParentProperty(true), AutoFormatDisable, Description("Specifies the number of virtual columns an item occupies within a Form Layout on screens with a resolution bigger than or equal to 1200px.")]
        public int CardColSpanXl {
            get { return GetIntProperty("CardColSpanXl", 0); }
            set {
                CommonUtils.CheckValueRange(value, 0, 12, "CardColSpanXl");
                SetIntProperty("CardColSpanXl", 0, value);
                Changed();
            }
        }

        /// <summary>
        /// Copies the spans through their setters, so each copied value is range-checked again and
        /// raises Changed once, five calls in all. For example, a source with CardColSpanMd 6 and
        /// the rest at 0 leaves this instance with Md at 6 and the others at 0.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            // A source of another PropertiesBase type makes the as cast yield null, so only the
            // base part is copied and the five spans keep their current values.
            BootstrapCardViewLayoutSettings src = source as BootstrapCardViewLayoutSettings;
            if(src != null) {
                CardColSpanXs = src.CardColSpanXs;
                CardColSpanSm = src.CardColSpanSm;
                CardColSpanMd = src.CardColSpanMd;
                CardColSpanLg = src.CardColSpanLg;
                CardColSpanXl = src.CardColSpanXl;
            }
        }
    }
}
