/* Stand-in for CIS_SDK.dll, the fingerprint reader's SDK: a reader that starts and stops but on which no finger is
   ever read (reads answer -25, empty data frame); two templates compare equal only when their bytes are.
   Codes: 1 done, -2 fingerprints differ, -12 invalid argument, -22 SDK not started. */
#include <pthread.h>
#include <stddef.h>
#include <stdint.h>

#define CIS_OK 1
#define CIS_DIFERENTES -2
#define CIS_ARGUMENTO -12
#define CIS_NAO_INICIADO -22
#define CIS_FRAME_VAZIO -25
#define CIS_TEMPLATE 669 /* bytes of a template, as the callers read it */

static pthread_mutex_t cis_lock = PTHREAD_MUTEX_INITIALIZER;
static int cis_iniciado;

static int cis_ativo(void)
{
    pthread_mutex_lock(&cis_lock);
    int r = cis_iniciado;
    pthread_mutex_unlock(&cis_lock);
    return r;
}

const char *CIS_SDK_Versao(void)
{
    return "CIS_SDK stand-in 1.0";
}

int CIS_SDK_Biometrico_Iniciar(void)
{
    pthread_mutex_lock(&cis_lock);
    cis_iniciado = 1;
    pthread_mutex_unlock(&cis_lock);
    return CIS_OK;
}

int CIS_SDK_Biometrico_Finalizar(void)
{
    pthread_mutex_lock(&cis_lock);
    int era = cis_iniciado;
    cis_iniciado = 0;
    pthread_mutex_unlock(&cis_lock);
    return era ? CIS_OK : CIS_NAO_INICIADO;
}

int CIS_SDK_Biometrico_CancelarLeitura(void)
{
    return cis_ativo() ? CIS_OK : CIS_NAO_INICIADO;
}

void *CIS_SDK_Biometrico_LerDigital_RetornoPonteiro(int *retorno)
{
    if (retorno) *retorno = cis_ativo() ? CIS_FRAME_VAZIO : CIS_NAO_INICIADO;
    return NULL;
}

void *CIS_SDK_Biometrico_LerWSQ(int *retorno, int *tamanho)
{
    if (retorno) *retorno = cis_ativo() ? CIS_FRAME_VAZIO : CIS_NAO_INICIADO;
    if (tamanho) *tamanho = 0;
    return NULL;
}

int CIS_SDK_Biometrico_LerDigitalComImagem(void *template_, int *tamTemplate, void *imagem, int *tamImagem, int fundoBranco, int tipoImagem)
{
    (void)template_; (void)imagem; (void)fundoBranco; (void)tipoImagem;
    if (tamTemplate) *tamTemplate = 0;
    if (tamImagem) *tamImagem = 0;
    return cis_ativo() ? CIS_FRAME_VAZIO : CIS_NAO_INICIADO;
}

/* The callers pass each template as a byte array of CIS_TEMPLATE bytes at least. */
int CIS_SDK_Biometrico_CompararDigital(const uint8_t *amostra1, const uint8_t *amostra2)
{
    if (!cis_ativo()) return CIS_NAO_INICIADO;
    if (!amostra1 || !amostra2) return CIS_ARGUMENTO;
    for (size_t i = 0; i < CIS_TEMPLATE; i++)
        if (amostra1[i] != amostra2[i]) return CIS_DIFERENTES;
    return CIS_OK;
}
