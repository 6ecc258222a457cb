/* Stand-in for MP2032.dll, the Bematech non-fiscal printer library: an attached, online printer whose output is
   appended, as sent, to mp2032_impressao.txt in the run folder, so that a printed order can be read back.
   Strings arrive as UTF-8 (Declare without a charset, under Mono). Returns: 1 done, 0 no communication (port not
   open), -2 invalid parameter; Le_Status 24 = online. */
#define _GNU_SOURCE
#include <fcntl.h>
#include <pthread.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#include "vbstr.h"

#define MP2032_ARQUIVO "mp2032_impressao.txt"

static pthread_mutex_t mp_lock = PTHREAD_MUTEX_INITIALIZER;
static int mp_aberta;
static int mp_modelo = -1;

/* One write per call, appended, so that several programs printing at once keep their lines whole. */
static int mp_envia(const char *dados, size_t n)
{
    int ok = 0;
    pthread_mutex_lock(&mp_lock);
    if (mp_aberta) {
        int fd = open(MP2032_ARQUIVO, O_WRONLY | O_CREAT | O_APPEND, 0666);
        if (fd >= 0) {
            ok = n == 0 || write(fd, dados, n) == (ssize_t)n;
            close(fd);
        }
    }
    pthread_mutex_unlock(&mp_lock);
    return ok;
}

static int flag_ok(int v) { return v == 0 || v == 1; }

int ConfiguraModeloImpressora(int modelo)
{
    if (modelo < 0 || modelo > 8) return -2;
    mp_modelo = modelo;
    return 1;
}

static int mp_IniciaPorta(const char *porta)
{
    if (!porta || !porta[0]) return 0;
    pthread_mutex_lock(&mp_lock);
    mp_aberta = 1;
    pthread_mutex_unlock(&mp_lock);
    return 1;
}

int FechaPorta(void)
{
    pthread_mutex_lock(&mp_lock);
    int era = mp_aberta;
    mp_aberta = 0;
    pthread_mutex_unlock(&mp_lock);
    return era ? 1 : 0;
}

static int mp_BematechTX(const char *texto)
{
    if (!texto) return -2;
    return mp_envia(texto, strlen(texto));
}

/* Letter type 1 (condensed), 2 (normal) or 3 (elite); the other flags 0 or 1. The text is printed as sent. */
static int mp_FormataTX(const char *texto, int tipoLetra, int italico, int sublinhado, int expandido, int enfatizado)
{
    if (!texto || tipoLetra < 1 || tipoLetra > 3 || !flag_ok(italico) || !flag_ok(sublinhado) || !flag_ok(expandido) || !flag_ok(enfatizado))
        return -2;
    return mp_envia(texto, strlen(texto));
}

/* The first tComando characters of the command, as raw bytes (UTF-8: a character may take several). */
static int mp_ComandoTX(const char *comando, int tComando)
{
    if (!comando || tComando < 0) return -2;
    size_t n = 0;
    for (int chars = 0; comando[n] && chars < tComando; chars++) {
        n++;
        while ((comando[n] & 0xC0) == 0x80) n++;
    }
    return mp_envia(comando, n);
}

/* 1: full cut (ESC i), 0: partial cut (ESC m). */
int AcionaGuilhotina(int parcial_full)
{
    if (parcial_full == 1) return mp_envia("\x1bi", 2);
    if (parcial_full == 0) return mp_envia("\x1bm", 2);
    return -2;
}

static int mp_AutenticaDoc(const char *texto, int tempo)
{
    if (!texto || tempo < 0) return -2;
    return mp_envia(texto, strlen(texto));
}

/* Sends a file's contents to the printer; 0 when it cannot be read. */
static int mp_PrintFile(const char *arquivo)
{
    if (!arquivo) return -2;
    FILE *f = fopen(arquivo, "rb");
    if (!f) return 0;
    char buf[4096];
    size_t n;
    int ok = 1;
    while (ok && (n = fread(buf, 1, sizeof buf, f)) > 0) ok = mp_envia(buf, n);
    fclose(f);
    return ok;
}

int Le_Status(void)
{
    pthread_mutex_lock(&mp_lock);
    int r = mp_aberta ? 24 : 0;
    pthread_mutex_unlock(&mp_lock);
    return r;
}

static int mp_pronta(void)
{
    pthread_mutex_lock(&mp_lock);
    int r = mp_aberta;
    pthread_mutex_unlock(&mp_lock);
    return r;
}

/* Settings of the printer: accepted while the port is open. */
int AjustaLarguraPapel(int largura) { return largura <= 0 ? -2 : mp_pronta(); }
int ConfiguraTamanhoExtrato(int tamanho) { return tamanho < 0 ? -2 : mp_pronta(); }
int ConfiguraTaxaSerial(int taxa)
{
    static const int taxas[] = { 1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200 };
    for (size_t i = 0; i < sizeof taxas / sizeof taxas[0]; i++)
        if (taxas[i] == taxa) return 1;
    return -2;
}
int EsperaImpressao(int modo) { return flag_ok(modo) ? mp_pronta() : -2; }
int HabilitaEsperaImpressao(void) { return mp_pronta(); }
int HabilitaExtratoLongo(int longo) { return flag_ok(longo) ? mp_pronta() : -2; }
int HabilitaPresenterRetratil(int flag) { return flag_ok(flag) ? mp_pronta() : -2; }
int ProgramaPresenterRetratil(int tempo) { return tempo < 0 ? -2 : mp_pronta(); }
int SelecionaQualidadeImpressao(int qualidade) { return qualidade < 0 ? -2 : mp_pronta(); }
int PrinterReset(void) { return mp_pronta(); }
/* The drawer: 1 (closed) while the port is open. */
int Le_Status_gaveta(void) { return mp_pronta(); }
/* A thermal roll printer: no document inserted, no paper left in the presenter. */
int DocumentInserted(void) { return 0; }
int VerificaPapelPresenter(void) { return 0; }

/* No firmware is written; the file must exist and be readable. */
static int mp_AtualizaFirmware(const char *local)
{
    if (!local || access(local, R_OK) != 0) return 0;
    return mp_pronta();
}

/* The exported calls: each hands its String arguments back to Mono in the form vbstr.h describes. */

int IniciaPorta(char *porta)
{
    int r = mp_IniciaPorta(porta);
    vb_str_volta(porta);
    return r;
}

int BematechTX(char *texto)
{
    int r = mp_BematechTX(texto);
    vb_str_volta(texto);
    return r;
}

int FormataTX(char *texto, int tipoLetra, int italico, int sublinhado, int expandido, int enfatizado)
{
    int r = mp_FormataTX(texto, tipoLetra, italico, sublinhado, expandido, enfatizado);
    vb_str_volta(texto);
    return r;
}

int ComandoTX(char *comando, int tComando)
{
    int r = mp_ComandoTX(comando, tComando);
    vb_str_volta(comando);
    return r;
}

int AutenticaDoc(char *texto, int tempo)
{
    int r = mp_AutenticaDoc(texto, tempo);
    vb_str_volta(texto);
    return r;
}

int PrintFile(char *arquivo)
{
    int r = mp_PrintFile(arquivo);
    vb_str_volta(arquivo);
    return r;
}

int AtualizaFirmware(char *local)
{
    int r = mp_AtualizaFirmware(local);
    vb_str_volta(local);
    return r;
}
