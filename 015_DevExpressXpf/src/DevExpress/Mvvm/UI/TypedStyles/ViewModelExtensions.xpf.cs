/*
 * Exposes four ViewModelExtensions values as typed properties for typed styles and triggers:
 * document owner, document title, parameter and parent view model. Each accessor forwards in one
 * line to the inherited GetValue or SetValue, keyed by the matching ViewModelExtensions property
 * identifier. Reads also pass typeof(ViewModelExtensions). The style adds a _Source property for
 * each value to take MarkupExtension input, while the trigger has the four value properties alone.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Mvvm;

namespace DevExpress.Mvvm.UI.TypedStyles
{
    /// <summary>
    /// A TypedStyleBase subclass with no target-type override; all of its members are value/source
    /// pairs, each pair keyed by one shared identifier.
    /// </summary>
    public class ViewModelExtensionsStyle : TypedStyleBase
    {
        #region Properties

        /// <summary>
        /// Typed as the IDocumentOwner interface, so a literal given here must implement it;
        /// DocumentOwner_Source below is the markup-extension route to the same property.
        /// </summary>
        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentOwner")]
        public IDocumentOwner DocumentOwner
        {
            get { return GetValue<IDocumentOwner>(ViewModelExtensions.DocumentOwnerProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.DocumentOwnerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentOwner")]
        public MarkupExtension DocumentOwner_Source
        {
            get { return GetSource_(ViewModelExtensions.DocumentOwnerProperty); }
            set { SetSource(ViewModelExtensions.DocumentOwnerProperty, value); }
        }

        /// <summary>
        /// DocumentTitle, Parameter and ParentViewModel are all object-typed, so the compiler
        /// checks nothing about their values and this class passes them to SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentTitle")]
        public object DocumentTitle
        {
            get { return GetValue<object>(ViewModelExtensions.DocumentTitleProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.DocumentTitleProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentTitle")]
        public MarkupExtension DocumentTitle_Source
        {
            get { return GetSource_(ViewModelExtensions.DocumentTitleProperty); }
            set { SetSource(ViewModelExtensions.DocumentTitleProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "Parameter")]
        public object Parameter
        {
            get { return GetValue<object>(ViewModelExtensions.ParameterProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.ParameterProperty, value); }
        }

        /// <summary>
        /// Pairs with Parameter above; both pass ViewModelExtensions.ParameterProperty, so changing
        /// the identifier in one accessor but not the other would split them onto different
        /// properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(ViewModelExtensions), "Parameter")]
        public MarkupExtension Parameter_Source
        {
            get { return GetSource_(ViewModelExtensions.ParameterProperty); }
            set { SetSource(ViewModelExtensions.ParameterProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "ParentViewModel")]
        public object ParentViewModel
        {
            get { return GetValue<object>(ViewModelExtensions.ParentViewModelProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.ParentViewModelProperty, value); }
        }

        /// <summary>
        /// Same pairing for ParentViewModelProperty as for ParentViewModel above.
        /// </summary>
        [DXTypedStyleDescription(typeof(ViewModelExtensions), "ParentViewModel")]
        public MarkupExtension ParentViewModel_Source
        {
            get { return GetSource_(ViewModelExtensions.ParentViewModelProperty); }
            set { SetSource(ViewModelExtensions.ParentViewModelProperty, value); }
        }


        #endregion Properties
    }

    /// <summary>
    /// Mirrors the style's four value properties with identical identifiers and owner type; there
    /// are no _Source members, so a trigger gets its values literally.
    /// </summary>
    public class ViewModelExtensionsTriggerExtension : TypedTriggerBaseExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentOwner")]
        public IDocumentOwner DocumentOwner
        {
            get { return GetValue<IDocumentOwner>(ViewModelExtensions.DocumentOwnerProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.DocumentOwnerProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "DocumentTitle")]
        public object DocumentTitle
        {
            get { return GetValue<object>(ViewModelExtensions.DocumentTitleProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.DocumentTitleProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "Parameter")]
        public object Parameter
        {
            get { return GetValue<object>(ViewModelExtensions.ParameterProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.ParameterProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ViewModelExtensions), "ParentViewModel")]
        public object ParentViewModel
        {
            get { return GetValue<object>(ViewModelExtensions.ParentViewModelProperty, typeof(ViewModelExtensions)); }
            set { SetValue(ViewModelExtensions.ParentViewModelProperty, value); }
        }

        #endregion Properties
    }
}
