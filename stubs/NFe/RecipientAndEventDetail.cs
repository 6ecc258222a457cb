// Stand-in members that 048 (GwFiscal) calls on the NFe.* object model: the recipient built for a layout version, and the
// detail group of a registered event (the protocol of the note the event refers to).
using System.Xml.Serialization;

namespace NFe.Classes.Informacoes.Destinatario
{
    public partial class dest
    {
        public dest() { }

        /// <summary>A recipient for the given layout version (the version the service configuration names).</summary>
        public dest(int versao) { Versao = versao; }

        [XmlIgnore] public int Versao { get; set; }
    }
}

namespace NFe.Servicos.Retorno
{
    /// <summary>The detail group of an event: the protocol of the note it refers to.</summary>
    public class detEventoRet
    {
        public string nProt { get; set; }
    }

    public partial class infEventoRet
    {
        /// <summary>The event's detail, carrying the protocol that the event was registered against.</summary>
        [XmlIgnore] public detEventoRet detEvento { get { return new detEventoRet { nProt = nProt }; } }
    }
}
