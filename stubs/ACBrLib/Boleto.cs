// Stand-in for ACBrLib.Core.Boleto: the bank collection types that the bank-slip settings name.
namespace ACBrLib.Core.Boleto
{
    public enum ACBrTipoCobranca
    {
        cobNenhum = 0, cobBancoDoBrasil = 1, cobSantander = 2, cobCaixaEconomica = 3, cobCaixaSicob = 4, cobBradesco = 5, cobItau = 6,
        cobBancoMercantil = 7, cobSicred = 8, cobBancoob = 9, cobBanrisul = 10, cobBanestes = 11, cobHSBC = 12, cobBancoDoNordeste = 13,
        cobBRB = 14, cobBicBanco = 15, cobBradescoSICOOB = 16, cobBancoSafra = 17, cobSafraBradesco = 18, cobBancoCECRED = 19,
        cobBancoDaAmazonia = 20, cobBancoDoBrasilSICOOB = 21, cobUniprime = 22, cobUnicredRS = 23, cobBanese = 24, cobCrediSIS = 25,
        cobUnicredES = 26, cobBancoCresolSCRS = 27, cobCitiBank = 28, cobBancoABCBrasil = 29, cobDaycoval = 30, cobUniprimeNortePR = 31,
        cobBancoPine = 32, cobBancoPineBradesco = 33, cobUnicredSC = 34, cobBancoAlfa = 35, cobBancoDoBrasilAPI = 36, cobBancoDoBrasilWS = 37,
        cobBancoCresol = 38, cobMoneyPlus = 39, cobBancoC6 = 40, cobBancoRendimento = 41, cobBancoInter = 42, cobBancoSofisaSantander = 43,
        cobBS2 = 44, cobPenseBankAPI = 45, cobBTGPactual = 46, cobBancoOriginal = 47, cobBancoVotorantim = 48, cobBancoPefisa = 49,
        cobBancoFibra = 50, cobBancoSofisaItau = 51, cobBancoIndustrialBrasil = 52, cobBancoAthenaBradesco = 53, cobBancoQITechSCD = 54,
        cobBancoUY3 = 55, cobBancoBocomBBM = 56, cobBancoSicoob = 57, cobBancoSisprime = 58, cobBancoAilos = 59
    }
}
