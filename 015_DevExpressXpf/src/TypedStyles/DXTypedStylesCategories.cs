namespace DevExpress.Xpf.TypedStyles {
    /// <summary>
    /// The property-grid categories that the typed styles file their properties under (missing from the fragment, written from
    /// the [Category] attributes that name them).
    /// </summary>
    public static class DXTypedStylesCategories {
        public const string Behavior = "Behavior";
        public const string Navigation = "Navigation";
        public const string Presentation = "Presentation";
    }
}
