/*
 * Converts colors between packed 32-bit ARGB integers, System.Drawing colors and WPF media colors,
 * copying alpha, red, green and blue channel by channel.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Windows.Media;

    public class ColorHelper {
        public static Color FromARGB(Int32 argb) {
            byte[] bytes = BitConverter.GetBytes(argb);
            // BitConverter uses machine byte order, so on a little-endian machine bytes[3] is the
            // high byte: 0xFF102030 gives A=FF, R=10, G=20, B=30.
            return Color.FromArgb(bytes[3], bytes[2], bytes[1], bytes[0]);
        }
        public static Color FromColor(System.Drawing.Color color) {
            return Color.FromArgb(color.A, color.R, color.G, color.B);
        }
        public static Color FromColor(System.Drawing.Color color, bool transparent){
            // When transparent is set, the source alpha is replaced by a fixed 135 out of 255.
            return Color.FromArgb(transparent ? (byte)135 : color.A, color.R, color.G, color.B);
        }
        public static System.Drawing.Color ToColor(Color color) {
            return System.Drawing.Color.FromArgb(color.A, color.R, color.G, color.B);
        }
    }
}
