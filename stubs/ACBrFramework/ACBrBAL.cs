// Stand-in for ACBrFramework's serial scale (ACBrFramework.BAL.ACBrBAL): opens the configured serial port, asks for the
// weight (ENQ) and reads the scale's ASCII answer; no scale protocol beyond that is rebuilt.
using System;
using System.Globalization;
using System.IO.Ports;
using System.Text;
using System.Text.RegularExpressions;

namespace ACBrFramework
{
    public enum SerialParity { None = 0, Odd = 1, Even = 2, Mark = 3, Space = 4, SPNone = 0, SPOdd = 1, SPEven = 2, SPMark = 3, SPSpace = 4 }
    public enum SerialStopBits { One = 0, OnePointFive = 1, Two = 2, SB1 = 0, SB1eMeio = 1, SB2 = 2 }

    /// <summary>Serial settings of a device.</summary>
    public class ACBrDevice
    {
        public int Baud { get; set; } = 9600;
        public int DataBits { get; set; } = 8;
        public SerialParity Parity { get; set; } = SerialParity.None;
        public SerialStopBits StopBits { get; set; } = SerialStopBits.One;
    }
}

namespace ACBrFramework.BAL
{
    public enum ACBrBALModelo { balNenhum = 0, balFilizola = 1, balToledo = 2, balToledo2090 = 3, balToledo2180 = 4, balUrano = 5, balLucasTec = 6, balMagna = 7, balDigitron = 8, balMagellan = 9, balUranoPOP = 10, balLider = 11, balRinnert = 12, balMuller = 13, balSaturno = 14, balAFTS = 15, balGenerica = 16 }

    public class ACBrBAL : IDisposable
    {
        private SerialPort porta;

        public ACBrBALModelo Modelo { get; set; } = ACBrBALModelo.balNenhum;
        public string Porta { get; set; } = "COM1";
        public ACBrDevice Device { get; } = new ACBrDevice();
        public bool Ativo { get { return porta != null && porta.IsOpen; } }
        public decimal UltimoPesoLido { get; private set; }

        /// <summary>Serial name on this system: COMn becomes /dev/ttyS(n-1) where there are no COM ports.</summary>
        private string NomePorta()
        {
            var m = Regex.Match(Porta ?? "", @"^COM(\d+)$", RegexOptions.IgnoreCase);
            if (m.Success && Environment.OSVersion.Platform == PlatformID.Unix) return "/dev/ttyS" + (int.Parse(m.Groups[1].Value) - 1);
            return Porta;
        }

        public void Ativar()
        {
            if (Modelo == ACBrBALModelo.balNenhum) throw new Exception("Modelo de balança não definido");
            if (Ativo) return;
            var p = new SerialPort(NomePorta(), Device.Baud, (Parity)(int)Device.Parity, Device.DataBits,
                                   Device.StopBits == SerialStopBits.Two ? StopBits.Two : Device.StopBits == SerialStopBits.OnePointFive ? StopBits.OnePointFive : StopBits.One);
            p.Open();
            porta = p;
        }

        public void Desativar()
        {
            if (porta == null) return;
            try { if (porta.IsOpen) porta.Close(); } finally { porta = null; }
        }

        /// <summary>Asks for the weight and reads the answer for up to timeOut ms; the last number in it is the weight in kg.</summary>
        public decimal LePeso(int timeOut = 3000)
        {
            if (!Ativo) throw new Exception("Balança não está ativa");
            porta.DiscardInBuffer();
            porta.Write(new byte[] { 0x05 }, 0, 1);
            var resposta = new StringBuilder();
            var fim = DateTime.Now.AddMilliseconds(timeOut);
            while (DateTime.Now < fim)
            {
                if (porta.BytesToRead > 0) resposta.Append(porta.ReadExisting());
                else if (resposta.Length > 0 && resposta.ToString().IndexOf('\x03') >= 0) break;
                else System.Threading.Thread.Sleep(20);
            }
            UltimoPesoLido = Interpretar(resposta.ToString());
            return UltimoPesoLido;
        }

        /// <summary>The weight in an ASCII answer: a number with a decimal point or comma is kg; plain digits are grams.</summary>
        public static decimal Interpretar(string resposta)
        {
            var numeros = Regex.Matches(resposta ?? "", @"-?\d+([.,]\d+)?");
            if (numeros.Count == 0) throw new Exception("Timeout ou resposta inválida da balança");
            string n = numeros[numeros.Count - 1].Value;
            if (n.Contains(".") || n.Contains(",")) return decimal.Parse(n.Replace(',', '.'), CultureInfo.InvariantCulture);
            return decimal.Parse(n, CultureInfo.InvariantCulture) / 1000m;
        }

        public void Dispose() { Desativar(); }
    }
}
