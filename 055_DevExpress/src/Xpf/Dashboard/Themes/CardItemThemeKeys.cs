/*
 * Names the theme resources of a card item: its template and style, card backgrounds, borders,
 * text foreground and corner radius.
 */
namespace DevExpress.Xpf.Dashboard.Themes {
    public enum CardItemThemeKeys {
        Template,
        ViewStyle,
        Background,
        HighlightedBackground,
        HighlightedBorderBrush,
        MainTextForeground,
        CardItemBackground,
        CardItemBorderBrush,
        CardBackgroundCornerRadius,
    }
}
