/*
 * Attaches to a WPF Grid as a behavior and exposes dependency properties for card content: layout
 * and data objects, templates and a template selector for the card's parts, title strings, and
 * brushes for main text and for good, bad, warning and neutral states. All of them default to null
 * and are registered once in the static constructor. On attachment the behavior passes itself to
 * the Grid's DataContext, which must implement ICardLayoutData. Changes to Layout and Data go to
 * virtual hooks that do nothing here, so a derived class supplies any reaction.
 */
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Mvvm.UI.Native;
using DevExpress.Mvvm.UI.Interactivity;
namespace DevExpress.DashboardWpf.Internal {
    /// <summary>
    /// The generic argument restricts attachment to Grid elements, so AssociatedObject is typed as
    /// Grid.
    /// </summary>
    public class CardLayoutBehavior : Behavior<Grid> {
        /// <summary>
        /// These identifier fields are readonly, yet the registrator assigns them through out
        /// parameters inside the static constructor, which C# permits only there.
        /// </summary>
        public static readonly DependencyProperty LayoutProperty;
        public static readonly DependencyProperty DataProperty;
        public static readonly DependencyProperty ActualValueTemplateProperty;
        public static readonly DependencyProperty IndicatorTemplateProperty;
        public static readonly DependencyProperty TitleTemplateProperty;
        public static readonly DependencyProperty SubtitleTemplateProperty;
        public static readonly DependencyProperty PercentVariationTemplateProperty;
        public static readonly DependencyProperty AbsoluteVariationTemplateProperty;
        public static readonly DependencyProperty SparklineTemplateProperty;
        public static readonly DependencyProperty RowElementTemplateSelectorProperty;
        public static readonly DependencyProperty TitleProperty;
        public static readonly DependencyProperty SubTitleProperty;
        public static readonly DependencyProperty MainTextForegroundProperty;
        public static readonly DependencyProperty GoodForegroundProperty;
        public static readonly DependencyProperty BadForegroundProperty;
        public static readonly DependencyProperty WarningForegroundProperty;
        public static readonly DependencyProperty NeutralForegroundProperty;
        static CardLayoutBehavior() {
            // OverrideDefaultStyleKey runs first in the same fluent chain. Each Register call
            // names the CLR property through an expression, stores the identifier in its out field
            // and sets a null default. Only Layout and Data pass a change callback, which receives
            // the instance as CardLayoutBehavior and forwards the old and new values to the
            // virtual hooks.
            DependencyPropertyRegistrator<CardLayoutBehavior>.New()
                .OverrideDefaultStyleKey()
                .Register(x => x.Layout, out LayoutProperty, null, (d, oldValue, newValue) => d.LayoutChanged(oldValue, newValue))
                .Register(x => x.Data, out DataProperty, null, (d, oldValue, newValue) => d.DataChanged(oldValue, newValue))
                .Register(x => x.ActualValueTemplate, out ActualValueTemplateProperty, null)
                .Register(x => x.IndicatorTemplate, out IndicatorTemplateProperty, null)
                .Register(x => x.TitleTemplate, out TitleTemplateProperty, null)
                .Register(x => x.SubtitleTemplate, out SubtitleTemplateProperty, null)
                .Register(x => x.PercentVariationTemplate, out PercentVariationTemplateProperty, null)
                .Register(x => x.AbsoluteVariationTemplate, out AbsoluteVariationTemplateProperty, null)
                .Register(x => x.SparklineTemplate, out SparklineTemplateProperty, null)
                .Register(x => x.RowElementTemplateSelector, out RowElementTemplateSelectorProperty, null)
                .Register(x => x.Title, out TitleProperty, null)
                .Register(x => x.SubTitle, out SubTitleProperty, null)
                .Register(x => x.MainTextForeground, out MainTextForegroundProperty, null)
                .Register(x => x.GoodForeground, out GoodForegroundProperty, null)
                .Register(x => x.BadForeground, out BadForegroundProperty, null)
                .Register(x => x.WarningForeground, out WarningForegroundProperty, null)
                .Register(x => x.NeutralForeground, out NeutralForegroundProperty, null);
        }
        /// <summary>
        /// Typed as object, so any layout value is accepted; assigning a value that differs from
        /// the current one raises LayoutChanged.
        /// </summary>
        public object Layout {
            get { return GetValue(LayoutProperty); }
            set { SetValue(LayoutProperty, value); }
        }
        /// <summary>
        /// Typed as object like Layout; a changed value raises DataChanged.
        /// </summary>
        public object Data {
            get { return GetValue(DataProperty); }
            set { SetValue(DataProperty, value); }
        }
        public DataTemplate ActualValueTemplate {
            get { return (DataTemplate)GetValue(ActualValueTemplateProperty); }
            set { SetValue(ActualValueTemplateProperty, value); }
        }
        public DataTemplate IndicatorTemplate {
            get { return (DataTemplate)GetValue(IndicatorTemplateProperty); }
            set { SetValue(IndicatorTemplateProperty, value); }
        }
        public DataTemplate TitleTemplate {
            get { return (DataTemplate)GetValue(TitleTemplateProperty); }
            set { SetValue(TitleTemplateProperty, value); }
        }
        public DataTemplate SubtitleTemplate {
            get { return (DataTemplate)GetValue(SubtitleTemplateProperty); }
            set { SetValue(SubtitleTemplateProperty, value); }
        }
        public DataTemplate PercentVariationTemplate {
            get { return (DataTemplate)GetValue(PercentVariationTemplateProperty); }
            set { SetValue(PercentVariationTemplateProperty, value); }
        }
        public DataTemplate AbsoluteVariationTemplate {
            get { return (DataTemplate)GetValue(AbsoluteVariationTemplateProperty); }
            set { SetValue(AbsoluteVariationTemplateProperty, value); }
        }
        public DataTemplate SparklineTemplate {
            get { return (DataTemplate)GetValue(SparklineTemplateProperty); }
            set { SetValue(SparklineTemplateProperty, value); }
        }
        /// <summary>
        /// Selector for row elements, kept beside the fixed part templates above; null unless set.
        /// </summary>
        public DataTemplateSelector RowElementTemplateSelector {
            get { return (DataTemplateSelector)GetValue(RowElementTemplateSelectorProperty); }
            set { SetValue(RowElementTemplateSelectorProperty, value); }
        }
        public string Title {
            get { return (string)GetValue(TitleProperty); }
            set { SetValue(TitleProperty, value); }
        }
        public string SubTitle {
            get { return (string)GetValue(SubTitleProperty); }
            set { SetValue(SubTitleProperty, value); }
        }
        /// <summary>
        /// The five brush properties share a null default and have no change callback, so setting
        /// one runs no code in this class.
        /// </summary>
        public System.Windows.Media.Brush MainTextForeground {
            get { return (System.Windows.Media.Brush)GetValue(MainTextForegroundProperty); }
            set { SetValue(MainTextForegroundProperty, value); }
        }
        public System.Windows.Media.Brush GoodForeground {
            get { return (System.Windows.Media.Brush)GetValue(GoodForegroundProperty); }
            set { SetValue(GoodForegroundProperty, value); }
        }
        public System.Windows.Media.Brush BadForeground {
            get { return (System.Windows.Media.Brush)GetValue(BadForegroundProperty); }
            set { SetValue(BadForegroundProperty, value); }
        }
        public System.Windows.Media.Brush WarningForeground {
            get { return (System.Windows.Media.Brush)GetValue(WarningForegroundProperty); }
            set { SetValue(WarningForegroundProperty, value); }
        }
        public System.Windows.Media.Brush NeutralForeground {
            get { return (System.Windows.Media.Brush)GetValue(NeutralForegroundProperty); }
            set { SetValue(NeutralForegroundProperty, value); }
        }
        /// <summary>
        /// Alias for AssociatedObject; it is null until the behavior is attached, so only code that
        /// runs after attachment, such as OnAttached, may rely on it.
        /// </summary>
        protected internal Grid Grid {
            get { return AssociatedObject; }
        }
        /// <summary>
        /// Empty hook for the Data change callback; oldValue is null on the first assignment over
        /// the default.
        /// </summary>
        protected virtual void DataChanged(object oldValue, object newValue) { 
        }
        /// <summary>
        /// Empty hook for the Layout change callback, overridable like DataChanged.
        /// </summary>
        protected virtual void LayoutChanged(object oldValue, object newValue) {
        }
        /// <summary>
        /// Reads the Grid's DataContext once, after the base setup. If DataContext is null or not
        /// an ICardLayoutData, the as cast yields null and the call throws NullReferenceException;
        /// a DataContext assigned later is not handed the behavior here.
        /// </summary>
        protected override void OnAttached() {
            base.OnAttached();
            (Grid.DataContext as ICardLayoutData).OnAttached(this);
        }
    }
}
