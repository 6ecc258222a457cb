/*
 * Loads the controls' PNG images from the assembly's embedded resources on first use and keeps
 * each in one shared cache, so every property below returns the same Bitmap on each read.
 */
namespace GwContoles.My.Resources {
    /// <summary>
    /// The images of the controls, kept as embedded PNG files (Resources/*.png).
    /// </summary>
    internal partial class Resources {
        private static readonly global::System.Collections.Generic.Dictionary<string, global::System.Drawing.Bitmap> imagens =
            new global::System.Collections.Generic.Dictionary<string, global::System.Drawing.Bitmap>();

        private static global::System.Drawing.Bitmap ObterImagem(string nome) {
            // The lock stops two threads reading an image for the first time from loading it
            // twice.
            lock (imagens) {
                if (!imagens.TryGetValue(nome, out var imagem)) {
                    // The resource name is the root namespace plus the image name, so
                    // "fundoTextBase202" is read from "GwContoles.fundoTextBase202.png"; a missing
                    // resource gives a null stream.
                    using (var fluxo = typeof(Resources).Assembly.GetManifestResourceStream("GwContoles." + nome + ".png"))
                        imagem = fluxo == null ? null : new global::System.Drawing.Bitmap(fluxo);
                    // A null result is cached as well, so a missing image is not searched for
                    // again and keeps returning null.
                    imagens[nome] = imagem;
                }
                return imagem;
            }
        }

        internal static global::System.Drawing.Bitmap linha_vermelha_menu => ObterImagem("linha_vermelha_menu");
        internal static global::System.Drawing.Bitmap fundoTextBase202 => ObterImagem("fundoTextBase202");
        internal static global::System.Drawing.Bitmap fundoTextBaseFocus => ObterImagem("fundoTextBaseFocus");
    }
}
