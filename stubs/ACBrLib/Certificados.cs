// Stand-in for the signing side of ACBrLib: loads the configured A1 (PFX) or A3 (store serial) certificate, signs infNFe
// (enveloped XMLDSig, C14N, RSA-SHA1) and computes the digest value; also writes the small PDF used for DANFE/DANFSe files.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Security.Cryptography.Xml;
using System.Text;
using System.Xml;
using ACBrLib.Core.DFe;

namespace ACBrLib.Core
{
    internal static class Assinatura
    {
        /// <summary>The certificate that the DFe section names: the PFX file with its password, else the serial in the user store.</summary>
        internal static X509Certificate2 Certificado(string arquivoPfx, string senha, string numeroSerie)
        {
            if (!string.IsNullOrEmpty(arquivoPfx))
            {
                if (!File.Exists(arquivoPfx)) throw new Exception("Arquivo do certificado não encontrado: " + arquivoPfx);
                try { return new X509Certificate2(arquivoPfx, senha ?? "", X509KeyStorageFlags.Exportable); }
                catch (CryptographicException ex) { throw new Exception("Erro ao carregar o certificado (senha inválida?): " + ex.Message); }
            }
            if (!string.IsNullOrEmpty(numeroSerie))
            {
                foreach (var c in Loja())
                    if (string.Equals(c.GetSerialNumberString(), numeroSerie, StringComparison.OrdinalIgnoreCase)) return c;
                throw new Exception("Certificado número de série " + numeroSerie + " não encontrado");
            }
            throw new Exception("Certificado Digital não informado");
        }

        internal static IEnumerable<X509Certificate2> Loja()
        {
            var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            try { store.Open(OpenFlags.ReadOnly); return store.Certificates.Cast<X509Certificate2>().ToList(); }
            catch (Exception) { return new X509Certificate2[0]; }
            finally { store.Close(); }
        }

        internal static InfoCertificado Info(X509Certificate2 c)
        {
            string cn = c.GetNameInfo(X509NameType.SimpleName, false) ?? "";
            int dp = cn.LastIndexOf(':');
            return new InfoCertificado
            {
                NumeroSerie = c.GetSerialNumberString(),
                RazaoSocial = dp > 0 ? cn.Substring(0, dp) : cn,
                CNPJ = dp > 0 ? ACBrUtil.Digits(cn.Substring(dp + 1)) : "",
                Vencimento = c.NotAfter,
                Certificadora = c.GetNameInfo(X509NameType.SimpleName, true) ?? ""
            };
        }

        /// <summary>Base64 SHA-1 of the canonical (C14N) form of the element with the given Id.</summary>
        internal static string Digest(XmlDocument doc, string id)
        {
            var no = (XmlElement)doc.SelectSingleNode("//*[@Id='" + id + "']");
            if (no == null) throw new Exception("Elemento " + id + " não encontrado para assinatura");
            var parcial = new XmlDocument { PreserveWhitespace = true };
            parcial.AppendChild(parcial.ImportNode(no, true));
            var t = new XmlDsigC14NTransform();
            t.LoadInput(parcial);
            using (var s = (Stream)t.GetOutput(typeof(Stream)))
            using (var sha = SHA1.Create())
                return Convert.ToBase64String(sha.ComputeHash(s));
        }

        /// <summary>The enveloped Signature element over the element with the given Id.</summary>
        internal static XmlElement Assinar(XmlDocument doc, string id, X509Certificate2 cert)
        {
            if (!cert.HasPrivateKey) throw new Exception("Certificado sem chave privada");
            var signed = new SignedXml(doc) { SigningKey = cert.PrivateKey };
            signed.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA1Url;
            signed.SignedInfo.CanonicalizationMethod = SignedXml.XmlDsigC14NTransformUrl;
            var r = new Reference("#" + id) { DigestMethod = SignedXml.XmlDsigSHA1Url };
            r.AddTransform(new XmlDsigEnvelopedSignatureTransform());
            r.AddTransform(new XmlDsigC14NTransform());
            signed.AddReference(r);
            var ki = new KeyInfo();
            ki.AddClause(new KeyInfoX509Data(cert));
            signed.KeyInfo = ki;
            signed.ComputeSignature();
            return signed.GetXml();
        }
    }

    /// <summary>Writes a one-page PDF of text lines (Helvetica), enough for a readable DANFE/DANFSe summary.</summary>
    internal static class PdfSimples
    {
        /// <summary>
        /// Unlike the ACBr DANFE and DANFSe reports, which lay out the full document, this stub
        /// writes only plain text lines on a single A4 page, with accents and other non-ASCII
        /// characters removed.
        /// </summary>
        internal static void Gravar(string arquivo, IEnumerable<string> linhas)
        {
            var texto = new StringBuilder("BT /F1 9 Tf 30 810 Td 11 TL\n");
            foreach (var l in linhas)
            {
                var s = RemoverAcentos(l ?? "").Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)");
                texto.Append('(').Append(s).Append(") Tj T*\n");
            }
            texto.Append("ET");
            var objs = new List<string>
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>",
                "<< /Length " + Encoding.ASCII.GetByteCount(texto.ToString()) + " >>\nstream\n" + texto + "\nendstream"
            };
            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objs.Count; i++)
            {
                offsets.Add(Encoding.ASCII.GetByteCount(pdf.ToString()));
                pdf.Append(i + 1).Append(" 0 obj\n").Append(objs[i]).Append("\nendobj\n");
            }
            int xref = Encoding.ASCII.GetByteCount(pdf.ToString());
            pdf.Append("xref\n0 ").Append(objs.Count + 1).Append("\n0000000000 65535 f \n");
            foreach (var o in offsets) pdf.Append(o.ToString("0000000000")).Append(" 00000 n \n");
            pdf.Append("trailer\n<< /Size ").Append(objs.Count + 1).Append(" /Root 1 0 R >>\nstartxref\n").Append(xref).Append("\n%%EOF\n");
            var dir = Path.GetDirectoryName(arquivo);
            if (!string.IsNullOrEmpty(dir) && !Directory.Exists(dir)) Directory.CreateDirectory(dir);
            File.WriteAllText(arquivo, pdf.ToString(), Encoding.ASCII);
        }

        private static string RemoverAcentos(string s)
        {
            var n = s.Normalize(NormalizationForm.FormD);
            return new string(n.Where(c => System.Globalization.CharUnicodeInfo.GetUnicodeCategory(c) != System.Globalization.UnicodeCategory.NonSpacingMark && c < 128).ToArray());
        }
    }
}
