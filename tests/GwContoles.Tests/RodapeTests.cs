/*
 * Tests that a footer tab shows its underline image only while checked, across repeated toggling,
 * and that a footer button stays 70×80 whatever Size, Width or Height is set.
 */
using System.Drawing;
using Xunit;

namespace GwContoles.Tests
{
    // The footer controls that the sales screens place in their bottom bar. Creating a control needs a display:
    // run under xvfb-run.
    public class RodapeTests
    {
        [Fact]
        public void AbaMarcadaMostraOSublinhadoVermelhoEDesmarcadaNenhum()
        {
            using (var aba = new GwAbasRodape())
            {
                Assert.Null(aba.Appearance.Image);

                aba.Checked = true;
                Assert.NotNull(aba.Appearance.Image);

                aba.Checked = false;
                Assert.Null(aba.Appearance.Image);

                // Checking again after a clear brings the image back, so a clear does not stop
                // later checks from setting it.
                aba.Checked = true;
                Assert.NotNull(aba.Appearance.Image);
            }
        }

        [Fact]
        public void BotaoDoRodapeMantemSeuTamanhoFixo()
        {
            using (var botao = new GwBotoesRodape())
            {
                botao.Size = new Size(200, 30);
                Assert.Equal(new Size(70, 80), botao.Size);

                botao.Width = 10;
                botao.Height = 300;
                Assert.Equal(new Size(70, 80), botao.Size);
            }
        }
    }
}
