/*
 * Adds four attached Style properties, for the diagram, legend, X axis and secondary Y axis, to a
 * DashboardLayoutItem subtype. Each one inherits. The static constructor registers all four in one
 * fluent chain and then overrides the default style key. Each property has an instance wrapper for
 * this item and a static Get/Set pair that works on any DependencyObject.
 */
namespace DevExpress.DashboardWpf {
    using System.Linq.Expressions;
    using System.Windows;
    using DevExpress.Mvvm.UI.Native;

    public class ChartDashboardLayoutItem : DashboardLayoutItem {
        /// <summary>
        /// These fields have no initializers. The static constructor fills them through the out
        /// arguments of RegisterAttached, and every accessor below reads them.
        /// </summary>
        public static readonly DependencyProperty DiagramStyleProperty;
        public static readonly DependencyProperty LegendStyleProperty;
        public static readonly DependencyProperty AxisXStyleProperty;
        public static readonly DependencyProperty SecondaryAxisYStyleProperty;

        static ChartDashboardLayoutItem() {
            // Each call passes the matching static getter lambda, the field to fill, null as the
            // third argument and the Inherits option. Because of Inherits, an element with no
            // value of its own reads the value from its nearest ancestor that has one.
            DependencyPropertyRegistrator<ChartDashboardLayoutItem>.New()
                .RegisterAttached((DependencyObject d) => GetDiagramStyle(d), out DiagramStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits)
                .RegisterAttached((DependencyObject d) => GetLegendStyle(d), out LegendStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits)
                .RegisterAttached((DependencyObject d) => GetAxisXStyle(d), out AxisXStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits)
                .RegisterAttached((DependencyObject d) => GetSecondaryAxisYStyle(d), out SecondaryAxisYStyleProperty, null, FrameworkPropertyMetadataOptions.Inherits)
                .OverrideDefaultStyleKey();
        }

        /// <summary>
        /// Same dependency property as the static accessors. Reading it here returns a value set on
        /// this item or inherited from one of its ancestors.
        /// </summary>
        public Style DiagramStyle {
            get { return (Style)GetValue(DiagramStyleProperty); }
            set { SetValue(DiagramStyleProperty, value); }
        }

        /// <summary>
        /// Casts the stored object to Style. It accepts any DependencyObject, so elements below the
        /// item can read the inherited value.
        /// </summary>
        public static Style GetDiagramStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(DiagramStyleProperty);
        }

        /// <summary>
        /// Sets a local value on the given object. That value overrides what it would otherwise
        /// inherit and becomes what its own descendants inherit.
        /// </summary>
        public static void SetDiagramStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(DiagramStyleProperty, value);
        }

        public Style LegendStyle {
            get { return (Style)GetValue(LegendStyleProperty); }
            set { SetValue(LegendStyleProperty, value); }
        }

        public static Style GetLegendStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(LegendStyleProperty);
        }

        public static void SetLegendStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(LegendStyleProperty, value);
        }

        public Style AxisXStyle {
            get { return (Style)GetValue(AxisXStyleProperty); }
            set { SetValue(AxisXStyleProperty, value); }
        }

        public static Style GetAxisXStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(AxisXStyleProperty);
        }

        public static void SetAxisXStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(AxisXStyleProperty, value);
        }

        public Style SecondaryAxisYStyle {
            get { return (Style)GetValue(SecondaryAxisYStyleProperty); }
            set { SetValue(SecondaryAxisYStyleProperty, value); }
        }

        public static Style GetSecondaryAxisYStyle(DependencyObject dObj) {
            return (Style)dObj.GetValue(SecondaryAxisYStyleProperty);
        }

        public static void SetSecondaryAxisYStyle(DependencyObject dObj, Style value) {
            dObj.SetValue(SecondaryAxisYStyleProperty, value);
        }
    }
}
