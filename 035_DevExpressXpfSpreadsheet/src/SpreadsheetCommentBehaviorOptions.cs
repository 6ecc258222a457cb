/*
 * Mirrors the comment-behavior settings of a spreadsheet options object (Source) as WPF dependency
 * properties, so they can be set and bound in XAML. Values move in both directions. A change to
 * any of the seven properties runs its change callback, which hands UpdateSourceProperty a lambda
 * assigning the same-named member of Source. UpdateSourceProperties pushes only non-default values
 * to Source in one pass, while UpdateProperty and UpdateAllProperties pull values from Source back
 * into the dependency properties, either by name or all at once. Each property name string is used
 * both at registration and in UpdateProperty, so the two must stay identical.
 */
using System.Windows;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Native;
using DevExpress.XtraSpreadsheet;
namespace DevExpress.Xpf.Spreadsheet
{
    public class SpreadsheetCommentBehaviorOptions : SpreadsheetOptionsBase<DevExpress.XtraSpreadsheet.SpreadsheetCommentBehaviorOptions>
    {
        /// <summary>
        /// Each registration has the default DocumentCapability.Default and a static callback. The
        /// callback casts the sender back to this class and forwards the new value to the matching
        /// instance handler. The unboxing cast of e.NewValue holds because WPF rejects values that
        /// are not of the registered type.
        /// </summary>
        public static readonly DependencyProperty InsertProperty = DependencyProperty.Register("Insert", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnInsertChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty EditProperty = DependencyProperty.Register("Edit", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnEditChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty DeleteProperty = DependencyProperty.Register("Delete", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnDeleteChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty ShowHideProperty = DependencyProperty.Register("ShowHide", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnShowHideChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty MoveProperty = DependencyProperty.Register("Move", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnMoveChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty ResizeProperty = DependencyProperty.Register("Resize", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnResizeChanged((DocumentCapability)e.NewValue)));
        public static readonly DependencyProperty ShowOnHoverProperty = DependencyProperty.Register("ShowOnHover", typeof(DocumentCapability), typeof(SpreadsheetCommentBehaviorOptions), new FrameworkPropertyMetadata(DocumentCapability.Default, (DependencyObject d, DependencyPropertyChangedEventArgs e) => ((SpreadsheetCommentBehaviorOptions)d).OnShowOnHoverChanged((DocumentCapability)e.NewValue)));

        /// <summary>
        /// Plain CLR wrapper over the dependency value. XAML and bindings call SetValue on
        /// InsertProperty directly, so any logic added to these accessors would be bypassed by
        /// them.
        /// </summary>
        public DocumentCapability Insert
        {
            get { return (DocumentCapability)GetValue(InsertProperty); }
            set { SetValue(InsertProperty, value); }
        }
        public DocumentCapability Edit
        {
            get { return (DocumentCapability)GetValue(EditProperty); }
            set { SetValue(EditProperty, value); }
        }
        public DocumentCapability Delete
        {
            get { return (DocumentCapability)GetValue(DeleteProperty); }
            set { SetValue(DeleteProperty, value); }
        }
        public DocumentCapability ShowHide
        {
            get { return (DocumentCapability)GetValue(ShowHideProperty); }
            set { SetValue(ShowHideProperty, value); }
        }
        public DocumentCapability Move
        {
            get { return (DocumentCapability)GetValue(MoveProperty); }
            set { SetValue(MoveProperty, value); }
        }
        public DocumentCapability Resize
        {
            get { return (DocumentCapability)GetValue(ResizeProperty); }
            set { SetValue(ResizeProperty, value); }
        }
        public DocumentCapability ShowOnHover
        {
            get { return (DocumentCapability)GetValue(ShowOnHoverProperty); }
            set { SetValue(ShowOnHoverProperty, value); }
        }

        /// <summary>
        /// Hands the assignment to UpdateSourceProperty as a lambda instead of writing Source
        /// directly; the other six handlers differ only in the member they assign.
        /// </summary>
        void OnInsertChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Insert = value);
        }
        void OnEditChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Edit = value);
        }
        void OnDeleteChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Delete = value);
        }
        void OnShowHideChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.ShowHide = value);
        }
        void OnMoveChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Move = value);
        }
        void OnResizeChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.Resize = value);
        }
        void OnShowOnHoverChanged(DocumentCapability value)
        {
            UpdateSourceProperty(() => Source.ShowOnHover = value);
        }

        /// <summary>
        /// Copies only the properties whose current value differs from GetDefaultValue for them
        /// (registered as DocumentCapability.Default), so untouched properties leave Source's own
        /// settings intact. Example: with Edit set to a non-default capability and the rest left
        /// alone, only Source.Edit is assigned. A property explicitly set back to Default is
        /// skipped in the same way.
        /// </summary>
        protected override void UpdateSourceProperties()
        {
            if (this.Insert != (DocumentCapability)GetDefaultValue(InsertProperty))
                Source.Insert = this.Insert;
            if (this.Edit != (DocumentCapability)GetDefaultValue(EditProperty))
                Source.Edit = this.Edit;
            if (this.Delete != (DocumentCapability)GetDefaultValue(DeleteProperty))
                Source.Delete = this.Delete;
            if (this.ShowHide != (DocumentCapability)GetDefaultValue(ShowHideProperty))
                Source.ShowHide = this.ShowHide;
            if (this.Move != (DocumentCapability)GetDefaultValue(MoveProperty))
                Source.Move = this.Move;
            if (this.Resize != (DocumentCapability)GetDefaultValue(ResizeProperty))
                Source.Resize = this.Resize;
            if (this.ShowOnHover != (DocumentCapability)GetDefaultValue(ShowOnHoverProperty))
                Source.ShowOnHover = this.ShowOnHover;
        }
        /// <summary>
        /// Maps a member name to its dependency property; names not listed here are ignored.
        /// SetCurrentValue changes the effective value while keeping any binding or local value
        /// source in place. It still fires the change callback, so the new value also passes
        /// through UpdateSourceProperty.
        /// </summary>
        protected override void UpdateProperty(string propertyName, object value)
        {
            if (propertyName == "Insert")
                this.SetCurrentValue(InsertProperty, value);
            else if (propertyName == "Edit")
                this.SetCurrentValue(EditProperty, value);
            else if (propertyName == "Delete")
                this.SetCurrentValue(DeleteProperty, value);
            else if (propertyName == "ShowHide")
                this.SetCurrentValue(ShowHideProperty, value);
            else if (propertyName == "Move")
                this.SetCurrentValue(MoveProperty, value);
            else if (propertyName == "Resize")
                this.SetCurrentValue(ResizeProperty, value);
            else if (propertyName == "ShowOnHover")
                this.SetCurrentValue(ShowOnHoverProperty, value);
        }
        /// <summary>
        /// Copies every Source member into the properties through the ordinary setters, so, unlike
        /// UpdateProperty, the results become local values. Each assignment that changes a value
        /// also fires its callback and so reaches UpdateSourceProperty.
        /// </summary>
        protected override void UpdateAllProperties()
        {
            this.Insert = Source.Insert;
            this.Edit = Source.Edit;
            this.Delete = Source.Delete;
            this.ShowHide = Source.ShowHide;
            this.Move = Source.Move;
            this.Resize = Source.Resize;
            this.ShowOnHover = Source.ShowOnHover;
        }
    }
}
