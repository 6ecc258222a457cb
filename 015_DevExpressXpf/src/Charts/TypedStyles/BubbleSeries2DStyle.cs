/*
 * Exposes the dependency properties of BubbleSeries2D as ordinary CLR properties on two wrapper
 * types, so a bubble series can be styled from XAML through type-checked members.
 * BubbleSeries2DStyle pairs each typed property with a _Source property that takes a
 * MarkupExtension for the same dependency property. BubbleSeries2DTriggerExtension carries only
 * the typed half. Every accessor is a single call into inherited helpers: getters hand GetValue
 * the dependency property plus typeof(BubbleSeries2D), and setters hand SetValue or SetSource the
 * property and the new value. Neither class declares a field, so whatever is stored lives behind
 * those base-class helpers.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Each member below names its dependency property through BubbleSeries2D, even where the
    /// property name, such as MarkerModel or PointAnimation, also appears on PointSeries2DStyle.
    /// </summary>
    public class BubbleSeries2DStyle : MarkerSeries2DStyle {
        /// <summary>
        /// Returns BubbleSeries2D, the same type passed to every GetValue call and every
        /// DXTypedStyleDescription in this class. If it is changed in one place and not the others,
        /// the style's reported target and its property owners would disagree.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(BubbleSeries2D);
        }
        /// <summary>
        /// AutoSize and AutoSize_Source share one DXTypedStyleDescription and the Behavior
        /// category, so the typed value and the markup-extension form describe the same
        /// BubbleSeries2D member. Each later pair in this class follows the same pattern.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "AutoSize")]
        [System.ComponentModel.Category("Behavior")]
        public bool AutoSize {
            get {
                // Reads through the inherited generic GetValue, passing both the dependency
                // property and the owning series type. The result is already typed as bool, so no
                // cast is written here.
                return this.GetValue<bool>(BubbleSeries2D.AutoSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                // The cast boxes the bool to object before it reaches SetValue. Every value-typed
                // setter in this class (bool, double, enum) does the same, while the
                // reference-typed ones pass their value as is.
                SetValue(BubbleSeries2D.AutoSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Companion to AutoSize for XAML: instead of a literal bool it takes a MarkupExtension
        /// aimed at the same AutoSizeProperty, so the value can come from an expression rather than
        /// being fixed in the style.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "AutoSize")]
        public System.Windows.Markup.MarkupExtension AutoSize_Source {
            get {
                // Both accessors go through the source helpers with AutoSizeProperty alone; unlike
                // the typed getter, no owning type is passed.
                return GetSource_(BubbleSeries2D.AutoSizeProperty);
            }
            set {
                SetSource(BubbleSeries2D.AutoSizeProperty, value);
            }
        }
        /// <summary>
        /// MarkerModel is a reference type (Marker2DModel), so the setter below passes it without a
        /// cast, and a null assignment reaches SetValue unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MarkerModel")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Charts.Marker2DModel MarkerModel {
            get {
                return this.GetValue<Marker2DModel>(BubbleSeries2D.MarkerModelProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MarkerModelProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of MarkerModel, grouped under Presentation like its typed twin.
        /// The two attribute lines appear in the opposite order, which does not change their
        /// meaning.
        /// </summary>
        [System.ComponentModel.Category("Presentation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MarkerModel")]
        public System.Windows.Markup.MarkupExtension MarkerModel_Source {
            get {
                return GetSource_(BubbleSeries2D.MarkerModelProperty);
            }
            set {
                SetSource(BubbleSeries2D.MarkerModelProperty, value);
            }
        }
        /// <summary>
        /// MaxSize and MinSize are plain doubles, and nothing in these accessors checks them. Any
        /// double, including NaN or a MinSize larger than MaxSize, is boxed and passed straight to
        /// SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MaxSize")]
        [System.ComponentModel.Category("Behavior")]
        public double MaxSize {
            get {
                return this.GetValue<double>(BubbleSeries2D.MaxSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MaxSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Takes a MarkupExtension for MaxSizeProperty. If both this and MaxSize are set on one
        /// style, they target the same dependency property through two different inherited helpers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MaxSize")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension MaxSize_Source {
            get {
                return GetSource_(BubbleSeries2D.MaxSizeProperty);
            }
            set {
                SetSource(BubbleSeries2D.MaxSizeProperty, value);
            }
        }
        /// <summary>
        /// Same shape as MaxSize but bound to MinSizeProperty; only the property and the attribute
        /// order differ.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MinSize")]
        public double MinSize {
            get {
                return this.GetValue<double>(BubbleSeries2D.MinSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MinSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Markup-extension form of MinSize, routed through SetSource and GetSource_ with
        /// MinSizeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MinSize")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension MinSize_Source {
            get {
                return GetSource_(BubbleSeries2D.MinSizeProperty);
            }
            set {
                SetSource(BubbleSeries2D.MinSizeProperty, value);
            }
        }
        /// <summary>
        /// PointAnimation holds a Marker2DAnimationBase under the Animation category. As a
        /// reference type it is stored without a cast, and null passes through as is.
        /// </summary>
        [System.ComponentModel.Category("Animation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "PointAnimation")]
        public DevExpress.Xpf.Charts.Marker2DAnimationBase PointAnimation {
            get {
                return this.GetValue<Marker2DAnimationBase>(BubbleSeries2D.PointAnimationProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.PointAnimationProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of PointAnimation; it shares the Animation category so the pair
        /// stays grouped together.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "PointAnimation")]
        [System.ComponentModel.Category("Animation")]
        public System.Windows.Markup.MarkupExtension PointAnimation_Source {
            get {
                return GetSource_(BubbleSeries2D.PointAnimationProperty);
            }
            set {
                SetSource(BubbleSeries2D.PointAnimationProperty, value);
            }
        }
        /// <summary>
        /// Transparency is a double in the Presentation category. No clamping or rounding is done
        /// here, so whatever number is assigned is boxed and forwarded unchanged.
        /// </summary>
        [System.ComponentModel.Category("Presentation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Transparency")]
        public double Transparency {
            get {
                return this.GetValue<double>(BubbleSeries2D.TransparencyProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.TransparencyProperty, (object)value);
            }
        }
        /// <summary>
        /// Markup-extension form of Transparency, tied to TransparencyProperty like the typed
        /// member above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Transparency")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension Transparency_Source {
            get {
                return GetSource_(BubbleSeries2D.TransparencyProperty);
            }
            set {
                SetSource(BubbleSeries2D.TransparencyProperty, value);
            }
        }
        /// <summary>
        /// WeightDataMember is a string in the Data category, set without a cast; null is forwarded
        /// as given.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "WeightDataMember")]
        public string WeightDataMember {
            get {
                return this.GetValue<string>(BubbleSeries2D.WeightDataMemberProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.WeightDataMemberProperty, value);
            }
        }
        /// <summary>
        /// Markup-extension form of WeightDataMember, also in the Data category.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "WeightDataMember")]
        public System.Windows.Markup.MarkupExtension WeightDataMember_Source {
            get {
                return GetSource_(BubbleSeries2D.WeightDataMemberProperty);
            }
            set {
                SetSource(BubbleSeries2D.WeightDataMemberProperty, value);
            }
        }
        /// <summary>
        /// LabelPosition takes a Bubble2DLabelPosition enum under Layout. Like the other value
        /// types, it is boxed by the cast in its setter, and nothing here checks that the value is
        /// a defined member of the enum.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "LabelPosition")]
        [System.ComponentModel.Category("Layout")]
        public DevExpress.Xpf.Charts.Bubble2DLabelPosition LabelPosition {
            get {
                return this.GetValue<Bubble2DLabelPosition>(BubbleSeries2D.LabelPositionProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.LabelPositionProperty, (object)value);
            }
        }
        /// <summary>
        /// Markup-extension form of LabelPosition, sharing the Layout category.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "LabelPosition")]
        public System.Windows.Markup.MarkupExtension LabelPosition_Source {
            get {
                return GetSource_(BubbleSeries2D.LabelPositionProperty);
            }
            set {
                SetSource(BubbleSeries2D.LabelPositionProperty, value);
            }
        }
        /// <summary>
        /// ValueToDisplay is kept but marked Obsolete with the error flag false, so code that uses
        /// it compiles with a warning instead of failing. Browsable(false) and
        /// EditorBrowsable(Never) keep it out of property grids and IntelliSense listings.
        /// </summary>
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "ValueToDisplay")]
        [System.ComponentModel.Browsable(false)]
        [System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
        public DevExpress.Xpf.Charts.BubbleLabelValueToDisplay ValueToDisplay {
            get {
                // Despite the attributes, it still reads and writes ValueToDisplayProperty exactly
                // like the other members, so assigning it still reaches SetValue.
                return this.GetValue<BubbleLabelValueToDisplay>(BubbleSeries2D.ValueToDisplayProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.ValueToDisplayProperty, (object)value);
            }
        }
        /// <summary>
        /// This _Source twin carries the same Obsolete, Browsable and EditorBrowsable attributes as
        /// ValueToDisplay, so both halves warn and stay hidden together. Dropping them from only
        /// one member would leave the pair inconsistent.
        /// </summary>
        [System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "ValueToDisplay")]
        public System.Windows.Markup.MarkupExtension ValueToDisplay_Source {
            get {
                return GetSource_(BubbleSeries2D.ValueToDisplayProperty);
            }
            set {
                SetSource(BubbleSeries2D.ValueToDisplayProperty, value);
            }
        }
        /// <summary>
        /// Weight is a double in the Data category, next to WeightDataMember. The two are
        /// independent here, each writing its own dependency property, and neither accessor
        /// consults the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Weight")]
        [System.ComponentModel.Category("Data")]
        public double Weight {
            get {
                return this.GetValue<double>(BubbleSeries2D.WeightProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.WeightProperty, (object)value);
            }
        }
        /// <summary>
        /// Markup-extension form of Weight and the last member of the style class.
        /// </summary>
        [System.ComponentModel.Category("Data")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Weight")]
        public System.Windows.Markup.MarkupExtension Weight_Source {
            get {
                return GetSource_(BubbleSeries2D.WeightProperty);
            }
            set {
                SetSource(BubbleSeries2D.WeightProperty, value);
            }
        }
    }
    /// <summary>
    /// Derives from MarkerSeries2DTriggerExtension and repeats each typed property of
    /// BubbleSeries2DStyle against the same BubbleSeries2D dependency properties, but declares no
    /// _Source members. Through this class, a value can only be given as a literal of the
    /// property's own type.
    /// </summary>
    public class BubbleSeries2DTriggerExtension : MarkerSeries2DTriggerExtension {
        /// <summary>
        /// The accessors match those in the style class line for line. Nothing ties the two
        /// declarations together, so a change to a property's type or dependency property there has
        /// to be repeated here by hand.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "AutoSize")]
        public bool AutoSize {
            get {
                return this.GetValue<bool>(BubbleSeries2D.AutoSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.AutoSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Set without a cast, as in the style class, because Marker2DModel is a reference type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MarkerModel")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Charts.Marker2DModel MarkerModel {
            get {
                return this.GetValue<Marker2DModel>(BubbleSeries2D.MarkerModelProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MarkerModelProperty, value);
            }
        }
        /// <summary>
        /// As in the style, there is no range check: the double is boxed and handed to SetValue.
        /// </summary>
        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MaxSize")]
        public double MaxSize {
            get {
                return this.GetValue<double>(BubbleSeries2D.MaxSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MaxSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Same as MaxSize above but for MinSizeProperty. Nothing here compares the two values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "MinSize")]
        [System.ComponentModel.Category("Behavior")]
        public double MinSize {
            get {
                return this.GetValue<double>(BubbleSeries2D.MinSizeProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.MinSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Reference-typed like its style counterpart, so null and any Marker2DAnimationBase pass
        /// straight through.
        /// </summary>
        [System.ComponentModel.Category("Animation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "PointAnimation")]
        public DevExpress.Xpf.Charts.Marker2DAnimationBase PointAnimation {
            get {
                return this.GetValue<Marker2DAnimationBase>(BubbleSeries2D.PointAnimationProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.PointAnimationProperty, value);
            }
        }
        /// <summary>
        /// Boxed double with no clamping, matching the style's Transparency.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Transparency")]
        [System.ComponentModel.Category("Presentation")]
        public double Transparency {
            get {
                return this.GetValue<double>(BubbleSeries2D.TransparencyProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.TransparencyProperty, (object)value);
            }
        }
        /// <summary>
        /// String passed without a cast, so null reaches SetValue unchanged.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "WeightDataMember")]
        [System.ComponentModel.Category("Data")]
        public string WeightDataMember {
            get {
                return this.GetValue<string>(BubbleSeries2D.WeightDataMemberProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.WeightDataMemberProperty, value);
            }
        }
        /// <summary>
        /// Enum value boxed by the cast before SetValue, as in the style class.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "LabelPosition")]
        public DevExpress.Xpf.Charts.Bubble2DLabelPosition LabelPosition {
            get {
                return this.GetValue<Bubble2DLabelPosition>(BubbleSeries2D.LabelPositionProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.LabelPositionProperty, (object)value);
            }
        }
        /// <summary>
        /// Carries the same Obsolete and hidden-from-browsing attributes as the style's
        /// ValueToDisplay, so the trigger form warns and hides the same way.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.Obsolete("The ValueToDisplay property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "ValueToDisplay")]
        public DevExpress.Xpf.Charts.BubbleLabelValueToDisplay ValueToDisplay {
            get {
                return this.GetValue<BubbleLabelValueToDisplay>(BubbleSeries2D.ValueToDisplayProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.ValueToDisplayProperty, (object)value);
            }
        }
        /// <summary>
        /// Last trigger member, bound to WeightProperty like Weight in the style class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BubbleSeries2D), "Weight")]
        [System.ComponentModel.Category("Data")]
        public double Weight {
            get {
                return this.GetValue<double>(BubbleSeries2D.WeightProperty, typeof(BubbleSeries2D));
            }
            set {
                SetValue(BubbleSeries2D.WeightProperty, (object)value);
            }
        }
    }
}
