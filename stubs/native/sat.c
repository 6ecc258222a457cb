/* Stand-in for sat.dll, the SAT-CF-e fiscal device, as an attached SAT answers: it keeps its activation state and
   counters in sat_estado.ini, the last coupon in sat_ultima_venda.xml and its log in sat_log.txt, all in the run
   (working) folder; it turns a sale's XML into a numbered CF-e (answer 06000 with the coupon in base64), rejects a
   malformed sale (06010) and cancels the last sale (07000). It talks to no SEFAZ and signs nothing.
   Strings arrive and leave as UTF-8 (Declare without a charset, under Mono); each answer stays valid until the next call. */
#define _GNU_SOURCE
#include <pthread.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/statvfs.h>
#include <time.h>

#include "vbstr.h"

/* The INI reading and writing of the Kernel32 stand-in (kernel32.c, built into this library too). */
int gw_ini_get(const char *app, const char *key, const char *def, char *ret, unsigned size, const char *file);
int gw_ini_write(const char *app, const char *key, const char *value, const char *file);

#define SAT_ESTADO "sat_estado.ini"
#define SAT_ULTIMA "sat_ultima_venda.xml"
#define SAT_LOG "sat_log.txt"
#define SAT_VER_SB "01.00.00"
#define SAT_VER_LAYOUT "00.07"

static pthread_mutex_t sat_lock = PTHREAD_MUTEX_INITIALIZER;
static char *sat_answer;          /* the last answer, handed out as the return value */
static char sat_last_code[8] = "";

/* ---------- small text buffer ---------- */
typedef struct { char *s; size_t len, cap; } sbuf;

static void sb_add(sbuf *b, const char *s, size_t n)
{
    if (b->len + n + 1 > b->cap) {
        size_t cap = (b->len + n + 1) * 2 + 256;
        char *ns = realloc(b->s, cap);
        if (!ns) return;
        b->s = ns;
        b->cap = cap;
    }
    memcpy(b->s + b->len, s, n);
    b->len += n;
    b->s[b->len] = 0;
}

static void sb_str(sbuf *b, const char *s) { sb_add(b, s, strlen(s)); }

static void sb_fmt(sbuf *b, const char *fmt, ...)
{
    va_list ap;
    char *t = NULL;
    va_start(ap, fmt);
    int n = vasprintf(&t, fmt, ap);
    va_end(ap);
    if (n >= 0) { sb_add(b, t, (size_t)n); free(t); }
}

/* ---------- state, log and answers ---------- */
static void st_get(const char *key, const char *def, char *out, unsigned size)
{
    gw_ini_get("SAT", key, def, out, size, SAT_ESTADO);
}

static void st_set(const char *key, const char *value)
{
    gw_ini_write("SAT", key, value, SAT_ESTADO);
}

static long st_num(const char *key)
{
    char v[32];
    st_get(key, "0", v, sizeof v);
    return strtol(v, NULL, 10);
}

static void now_fmt(char *out, size_t n, const char *fmt)
{
    time_t t = time(NULL);
    struct tm tm;
    localtime_r(&t, &tm);
    strftime(out, n, fmt, &tm);
}

static void sat_log(const char *origem, const char *tipo, const char *msg)
{
    char dh[20];
    now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
    FILE *f = fopen(SAT_LOG, "a");
    if (!f) return;
    fprintf(f, "%s|%s|%s|%s\n", dh, origem, tipo, msg);
    fclose(f);
}

/* Answers of recent sessions, for ConsultarNumeroSessao. */
#define SAT_SESSOES 32
static struct { int sessao; char *answer; } sat_sessoes[SAT_SESSOES];
static int sat_sessao_pos;

static const char *sat_set_answer(int sessao, char *text)
{
    free(sat_answer);
    sat_answer = text ? text : strdup("");
    const char *bar = strchr(sat_answer, '|');
    if (bar) snprintf(sat_last_code, sizeof sat_last_code, "%.5s", bar + 1);
    free(sat_sessoes[sat_sessao_pos].answer);
    sat_sessoes[sat_sessao_pos].sessao = sessao;
    sat_sessoes[sat_sessao_pos].answer = strdup(sat_answer);
    sat_sessao_pos = (sat_sessao_pos + 1) % SAT_SESSOES;
    return sat_answer;
}

/* "sessao|EEEEE|mensagem|cod|mensagemSEFAZ" plus any further fields; a sale's and a cancellation's answers
   (06xxx, 07xxx) carry the code CCCC before the message. */
static const char *sat_reply(int sessao, const char *code, const char *msg, const char *extra)
{
    char *t = NULL;
    const char *cccc = (code[0] == '0' && (code[1] == '6' || code[1] == '7')) ? "0000|" : "";
    if (asprintf(&t, "%d|%s|%s%s|||%s", sessao, code, cccc, msg, extra ? extra : "") < 0) t = NULL;
    size_t n = t ? strlen(t) : 0;
    if (t && !extra && n && t[n - 1] == '|') t[n - 1] = 0; /* no trailing field when there is nothing after */
    if (code[2] != '0' || code[3] != '0' || code[4] != '0') sat_log("SAT-AC", "erro", msg);
    else sat_log("SAT", "info", msg);
    return sat_set_answer(sessao, t);
}

static int sat_ativado(void) { return st_num("ATIVADO") == 1; }

/* The code sent must be the one the device was activated with. */
static int sat_codigo_ok(const char *codigo)
{
    char atual[128];
    if (!sat_ativado() || !codigo) return 0;
    st_get("CODIGO_ATIVACAO", "", atual, sizeof atual);
    return atual[0] && strcmp(atual, codigo) == 0;
}

/* ---------- base64 and the QR code digest ---------- */
static char *b64(const unsigned char *d, size_t n)
{
    static const char t[] = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
    char *o = malloc(4 * ((n + 2) / 3) + 1), *p = o;
    if (!o) return NULL;
    for (size_t i = 0; i < n; i += 3) {
        unsigned v = (unsigned)d[i] << 16 | (i + 1 < n ? (unsigned)d[i + 1] << 8 : 0) | (i + 2 < n ? d[i + 2] : 0);
        *p++ = t[v >> 18 & 63];
        *p++ = t[v >> 12 & 63];
        *p++ = i + 1 < n ? t[v >> 6 & 63] : '=';
        *p++ = i + 2 < n ? t[v & 63] : '=';
    }
    *p = 0;
    return o;
}

/* The device signs the QR code fields with its key; the stand-in has none and gives a digest of those fields. */
static char *qr_digest(const char *campos)
{
    unsigned char out[64];
    uint64_t h = 1469598103934665603ULL;
    for (int blk = 0; blk < 8; blk++) {
        for (const unsigned char *p = (const unsigned char *)campos; *p; p++) { h ^= *p; h *= 1099511628211ULL; }
        h ^= (uint64_t)blk;
        h *= 1099511628211ULL;
        for (int i = 0; i < 8; i++) out[blk * 8 + i] = (unsigned char)(h >> (8 * i));
    }
    return b64(out, sizeof out);
}

/* ---------- XML reading ---------- */
static int name_char(char c)
{
    return (c >= 'a' && c <= 'z') || (c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') || c == '_' || c == ':' || c == '-' || c == '.';
}

/* Well-formed: one root, tags nested and closed, attributes quoted, and (as the layout's schema has it) no text beside
   child elements: a group holds elements, a field holds text. Returns NULL or what is wrong. */
static const char *xml_check(const char *s, char *root, size_t rootsz)
{
    char stack[64][64], texto[64] = { 0 }, filho[64] = { 0 };
    int depth = 0, roots = 0;
    const char *p = s;
    root[0] = 0;
    while (*p) {
        if (*p != '<') {
            int branco = *p == ' ' || *p == '\t' || *p == '\r' || *p == '\n';
            if (depth == 0 && !branco) return "texto fora do elemento raiz";
            if (depth > 0 && !branco && filho[depth - 1]) return "texto fora de um campo";
            if (depth > 0 && !branco) texto[depth - 1] = 1;
            p++;
            continue;
        }
        if (strncmp(p, "<?", 2) == 0) { const char *e = strstr(p, "?>"); if (!e) return "instrução não fechada"; p = e + 2; continue; }
        if (strncmp(p, "<!--", 4) == 0) { const char *e = strstr(p, "-->"); if (!e) return "comentário não fechado"; p = e + 3; continue; }
        if (strncmp(p, "<![CDATA[", 9) == 0) { const char *e = strstr(p, "]]>"); if (!e || depth == 0) return "CDATA inválido"; p = e + 3; continue; }
        int closing = p[1] == '/';
        const char *n = p + 1 + closing, *ne = n;
        while (name_char(*ne)) ne++;
        if (ne == n || (size_t)(ne - n) >= sizeof stack[0]) return "nome de elemento inválido";
        const char *q = ne;
        char quote = 0;
        while (*q && (quote || *q != '>')) {
            if (quote) { if (*q == quote) quote = 0; }
            else if (*q == '"' || *q == '\'') quote = *q;
            else if (*q == '<') return "sinal < dentro de uma marca";
            q++;
        }
        if (!*q) return "marca não fechada";
        size_t nl = (size_t)(ne - n);
        if (closing) {
            if (depth == 0 || strlen(stack[depth - 1]) != nl || strncmp(stack[depth - 1], n, nl) != 0) return "marca de fechamento sem abertura";
            depth--;
        } else {
            if (depth > 0 && texto[depth - 1]) return "texto fora de um campo";
            if (depth > 0) filho[depth - 1] = 1;
            if (q[-1] == '/') { if (depth == 0 && roots++) return "mais de um elemento raiz"; }
            else {
                if (depth == 0 && roots++) return "mais de um elemento raiz";
                if (depth == 64) return "aninhamento profundo demais";
                memcpy(stack[depth], n, nl);
                stack[depth][nl] = 0;
                texto[depth] = filho[depth] = 0;
                if (depth == 0) snprintf(root, rootsz, "%s", stack[0]);
                depth++;
            }
        }
        p = q + 1;
    }
    if (depth) return "elemento não fechado";
    if (!roots) return "sem elemento raiz";
    return NULL;
}

typedef struct { const char *start, *end, *in, *in_end; } xel; /* whole element and its content */

/* First element <tag> within [from, to). */
static int xml_el(const char *from, const char *to, const char *tag, xel *x)
{
    size_t tl = strlen(tag);
    for (const char *p = from; p && p < to; p++) {
        p = memchr(p, '<', (size_t)(to - p));
        if (!p) return 0;
        if ((size_t)(to - p) > tl + 1 && strncmp(p + 1, tag, tl) == 0 && !name_char(p[1 + tl])) {
            const char *gt = memchr(p, '>', (size_t)(to - p));
            if (!gt) return 0;
            x->start = p;
            if (gt[-1] == '/') { x->in = x->in_end = gt; x->end = gt + 1; return 1; }
            x->in = gt + 1;
            char close[80];
            snprintf(close, sizeof close, "</%s>", tag);
            const char *c = memmem(x->in, (size_t)(to - x->in), close, strlen(close));
            if (!c) return 0;
            x->in_end = c;
            x->end = c + strlen(close);
            return 1;
        }
    }
    return 0;
}

/* Text of <tag> within [from, to), trimmed, into out; 0 when missing. */
static int xml_text(const char *from, const char *to, const char *tag, char *out, size_t n)
{
    xel x;
    out[0] = 0;
    if (!xml_el(from, to, tag, &x)) return 0;
    const char *s = x.in, *e = x.in_end;
    while (s < e && (*s == ' ' || *s == '\r' || *s == '\n' || *s == '\t')) s++;
    while (e > s && (e[-1] == ' ' || e[-1] == '\r' || e[-1] == '\n' || e[-1] == '\t')) e--;
    snprintf(out, n, "%.*s", (int)(e - s), s);
    return 1;
}

/* Attribute value of the start tag at p. */
static int xml_attr(const char *p, const char *name, char *out, size_t n)
{
    const char *gt = strchr(p, '>');
    size_t nl = strlen(name);
    out[0] = 0;
    for (const char *q = p; gt && q < gt; q++) {
        if (strncmp(q, name, nl) == 0 && q[nl] == '=' && (q[nl + 1] == '"' || q[nl + 1] == '\'') && !name_char(q[-1])) {
            const char *v = q + nl + 2, *e = strchr(v, q[nl + 1]);
            if (!e) return 0;
            snprintf(out, n, "%.*s", (int)(e - v), v);
            return 1;
        }
    }
    return 0;
}

/* A decimal "123.45" as an integer in units of 10^-dec; fails on anything else or on more decimals. */
static int dec_parse(const char *s, int dec, long long *out)
{
    long long v = 0;
    int seen = 0, frac = -1, neg = 0;
    if (*s == '-') { neg = 1; s++; }
    for (; *s; s++) {
        if (*s == '.' && frac < 0) { frac = 0; continue; }
        if (*s < '0' || *s > '9') return 0;
        if (frac >= 0 && ++frac > dec) return 0;
        if (v > 100000000000000LL) return 0;
        v = v * 10 + (*s - '0');
        seen = 1;
    }
    if (!seen) return 0;
    for (int i = frac < 0 ? 0 : frac; i < dec; i++) v *= 10;
    *out = neg ? -v : v;
    return 1;
}

static void cents_fmt(char *out, size_t n, long long c)
{
    snprintf(out, n, "%s%lld.%02lld", c < 0 ? "-" : "", (c < 0 ? -c : c) / 100, (c < 0 ? -c : c) % 100);
}

/* x in units of 10^-from to cents: rounded (indRegra A) or cut (T). */
static long long to_cents(__int128 x, int from, int truncar)
{
    __int128 div = 1;
    for (int i = 2; i < from; i++) div *= 10;
    if (truncar) return (long long)(x / div);
    return (long long)((x + div / 2) / div);
}

static int digits_only(const char *s, size_t n)
{
    if (strlen(s) != n) return 0;
    for (; *s; s++) if (*s < '0' || *s > '9') return 0;
    return 1;
}

/* Check digit of the 43 first digits of the key: modulo 11, weights 2 to 9 from the right. */
static int chave_dv(const char *c43)
{
    int soma = 0, peso = 2;
    for (int i = 42; i >= 0; i--) {
        soma += (c43[i] - '0') * peso;
        peso = peso == 9 ? 2 : peso + 1;
    }
    int dv = 11 - soma % 11;
    return dv >= 10 ? 0 : dv;
}

/* ---------- the coupon ---------- */
typedef struct {
    char chave[96], ncfe[8], cnf[7], dv[2], demi[9], hemi[7], vcfe[24], cpfcnpj[16], qr[200];
    char *xml;
} cupom;

static void cupom_ide(sbuf *o, const char *cnpj, const char *signac, const char *caixa, const cupom *c,
                             const char *cuf, const char *nserie, int com_tpamb)
{
    sb_fmt(o, "<ide><cUF>%s</cUF><cNF>%s</cNF><mod>59</mod><nserieSAT>%s</nserieSAT><nCFe>%s</nCFe>"
              "<dEmi>%s</dEmi><hEmi>%s</hEmi><cDV>%s</cDV>", cuf, c->cnf, nserie, c->ncfe, c->demi, c->hemi, c->dv);
    if (com_tpamb) sb_fmt(o, "<tpAmb>%s</tpAmb>", com_tpamb == 2 ? "2" : "1");
    sb_fmt(o, "<CNPJ>%s</CNPJ><signAC>%s</signAC><assinaturaQRCODE>%s</assinaturaQRCODE><numeroCaixa>%s</numeroCaixa></ide>",
           cnpj, signac, c->qr, caixa);
}

/* Gives the key, number and dates of a new coupon for the emitter's CNPJ. */
static void cupom_numera(cupom *c, const char *cuf, const char *cnpj_emit, const char *nserie, long numero, int sessao)
{
    char c43[96], aamm[8];
    now_fmt(c->demi, sizeof c->demi, "%Y%m%d");
    now_fmt(c->hemi, sizeof c->hemi, "%H%M%S");
    now_fmt(aamm, sizeof aamm, "%y%m");
    snprintf(c->ncfe, sizeof c->ncfe, "%06ld", numero % 1000000);
    unsigned long r = (unsigned long)sessao * 2654435761UL ^ (unsigned long)time(NULL) ^ (unsigned long)numero * 40503UL;
    snprintf(c->cnf, sizeof c->cnf, "%06lu", r % 1000000UL);
    snprintf(c43, sizeof c43, "%02d%s%014lld59%09ld%s%s", atoi(cuf) % 100, aamm, atoll(cnpj_emit) % 100000000000000LL,
             strtol(nserie, NULL, 10) % 1000000000L, c->ncfe, c->cnf);
    snprintf(c->dv, sizeof c->dv, "%d", chave_dv(c43));
    snprintf(c->chave, sizeof c->chave, "%.60s%s", c43, c->dv);
}

/* Builds the CF-e from a sale's XML; returns NULL, or the reason the sale is refused. */
static const char *cupom_da_venda(const char *venda, int sessao, long numero, cupom *c)
{
    static char motivo[160];
    char root[64], buf[1024], cnpj[32], signac[512], caixa[16], versao[16], cuf[8], nserie[16], amb[8];
    const char *erro = xml_check(venda, root, sizeof root);
    if (erro) { snprintf(motivo, sizeof motivo, "XML mal formado: %s.", erro); return motivo; }
    if (strcmp(root, "CFe") != 0) return "O elemento raiz não é CFe.";
    const char *end = venda + strlen(venda);
    xel inf, ide, emit, dest, entrega, total, pgto, infadic, el;
    if (!xml_el(venda, end, "infCFe", &inf)) return "Grupo infCFe ausente.";
    xml_attr(inf.start, "versaoDadosEnt", versao, sizeof versao);
    if (!xml_el(inf.in, inf.in_end, "ide", &ide)) return "Grupo ide ausente.";
    if (!xml_el(inf.in, inf.in_end, "emit", &emit)) return "Grupo emit ausente.";
    if (!xml_el(inf.in, inf.in_end, "total", &total)) return "Grupo total ausente.";
    if (!xml_el(inf.in, inf.in_end, "pgto", &pgto)) return "Grupo pgto ausente.";
    if (!xml_text(ide.in, ide.in_end, "CNPJ", cnpj, sizeof cnpj) || !digits_only(cnpj, 14)) return "CNPJ da software house inválido.";
    if (!xml_text(ide.in, ide.in_end, "signAC", signac, sizeof signac)) return "Assinatura do AC ausente.";
    if (!xml_text(ide.in, ide.in_end, "numeroCaixa", caixa, sizeof caixa) || !digits_only(caixa, 3)) return "Número do caixa inválido.";
    char cnpj_emit[32];
    if (!xml_text(emit.in, emit.in_end, "CNPJ", cnpj_emit, sizeof cnpj_emit) || !digits_only(cnpj_emit, 14)) return "CNPJ do emitente inválido.";
    st_get("UF", "35", cuf, sizeof cuf);
    st_get("NSERIE", "000000001", nserie, sizeof nserie);
    st_get("TP_AMB", "2", amb, sizeof amb);

    /* Items: vProd = qCom x vUnCom (rounded or cut by indRegra), vItem = vProd - vDesc + vOutro. */
    enum { MAXI = 990 };
    static long long item_val[MAXI];
    static const char *det_start[MAXI], *det_end[MAXI];
    int n = 0;
    long long tot_prod = 0, tot_desc = 0, tot_outro = 0, tot_itens = 0, tot_lei = 0, tot_icms = 0, tot_pis = 0, tot_cofins = 0;
    for (const char *p = inf.in; xml_el(p, inf.in_end, "det", &el); p = el.end) {
        xel prod;
        char q[40], v[40], regra[4], d[40], a[40];
        long long lq, lv, ld = 0, la = 0;
        if (n == MAXI) return "Quantidade de itens acima do limite.";
        if (!xml_el(el.in, el.in_end, "prod", &prod)) return "Item sem grupo prod.";
        if (!xml_text(prod.in, prod.in_end, "qCom", q, sizeof q) || !dec_parse(q, 4, &lq) || lq <= 0) return "Quantidade do item inválida.";
        if (!xml_text(prod.in, prod.in_end, "vUnCom", v, sizeof v) || !dec_parse(v, 3, &lv) || lv < 0) return "Valor unitário do item inválido.";
        if (!xml_text(prod.in, prod.in_end, "indRegra", regra, sizeof regra) || (strcmp(regra, "A") && strcmp(regra, "T"))) return "Regra de cálculo do item inválida.";
        if (xml_text(prod.in, prod.in_end, "vDesc", d, sizeof d) && (!dec_parse(d, 2, &ld) || ld < 0)) return "Desconto do item inválido.";
        if (xml_text(prod.in, prod.in_end, "vOutro", a, sizeof a) && (!dec_parse(a, 2, &la) || la < 0)) return "Acréscimo do item inválido.";
        long long vprod = to_cents((__int128)lq * lv, 7, regra[0] == 'T');
        long long vitem = vprod - ld + la;
        if (vitem < 0) return "Desconto do item maior que o valor do item.";
        xel imp;
        if (xml_el(el.in, el.in_end, "imposto", &imp)) {
            char t[40];
            long long x, y;
            xel g;
            if (xml_text(imp.in, imp.in_end, "vItem12741", t, sizeof t) && dec_parse(t, 2, &x)) tot_lei += x;
            if (xml_el(imp.in, imp.in_end, "ICMS", &g) && xml_text(g.in, g.in_end, "pICMS", t, sizeof t) && dec_parse(t, 2, &x))
                tot_icms += to_cents((__int128)vitem * x, 6, 0);
            if (xml_el(imp.in, imp.in_end, "PIS", &g)) {
                if (xml_text(g.in, g.in_end, "vBC", t, sizeof t) && dec_parse(t, 2, &y) && xml_text(g.in, g.in_end, "pPIS", t, sizeof t) && dec_parse(t, 4, &x) && x <= 10000)
                    tot_pis += to_cents((__int128)y * x, 6, 0);
                else if (xml_text(g.in, g.in_end, "qBCProd", t, sizeof t) && dec_parse(t, 4, &y) && xml_text(g.in, g.in_end, "vAliqProd", t, sizeof t) && dec_parse(t, 4, &x))
                    tot_pis += to_cents((__int128)y * x, 8, 0);
            }
            if (xml_el(imp.in, imp.in_end, "COFINS", &g)) {
                if (xml_text(g.in, g.in_end, "vBC", t, sizeof t) && dec_parse(t, 2, &y) && xml_text(g.in, g.in_end, "pCOFINS", t, sizeof t) && dec_parse(t, 4, &x) && x <= 10000)
                    tot_cofins += to_cents((__int128)y * x, 6, 0);
                else if (xml_text(g.in, g.in_end, "qBCProd", t, sizeof t) && dec_parse(t, 4, &y) && xml_text(g.in, g.in_end, "vAliqProd", t, sizeof t) && dec_parse(t, 4, &x))
                    tot_cofins += to_cents((__int128)y * x, 8, 0);
            }
        }
        det_start[n] = el.start;
        det_end[n] = el.end;
        item_val[n++] = vitem;
        tot_prod += vprod;
        tot_desc += ld;
        tot_outro += la;
        tot_itens += vitem;
    }
    if (n == 0) return "Nenhum item na venda.";

    /* Discount or surcharge on the subtotal, shared among the items in proportion to their value. */
    long long desc_sub = 0, acr_sub = 0;
    char t[40];
    xel dae;
    int tem_dae = xml_el(total.in, total.in_end, "DescAcrEntr", &dae);
    if (tem_dae) {
        if (xml_text(dae.in, dae.in_end, "vDescSubtot", t, sizeof t) && (!dec_parse(t, 2, &desc_sub) || desc_sub < 0)) return "Desconto sobre o subtotal inválido.";
        if (xml_text(dae.in, dae.in_end, "vAcresSubtot", t, sizeof t) && (!dec_parse(t, 2, &acr_sub) || acr_sub < 0)) return "Acréscimo sobre o subtotal inválido.";
        if (desc_sub && acr_sub) return "Desconto e acréscimo sobre o subtotal informados juntos.";
    }
    long long vcfe = tot_itens - desc_sub + acr_sub;
    if (vcfe < 0) return "Desconto sobre o subtotal maior que o total.";
    long long pago = 0;
    int meios = 0;
    for (const char *p = pgto.in; xml_el(p, pgto.in_end, "MP", &el); p = el.end) {
        char cmp[8], vmp[40];
        long long v;
        if (!xml_text(el.in, el.in_end, "cMP", cmp, sizeof cmp) || !digits_only(cmp, 2)) return "Código do meio de pagamento inválido.";
        if (!xml_text(el.in, el.in_end, "vMP", vmp, sizeof vmp) || !dec_parse(vmp, 2, &v) || v < 0) return "Valor do meio de pagamento inválido.";
        pago += v;
        meios++;
    }
    if (!meios) return "Nenhum meio de pagamento informado.";
    if (pago < vcfe) return "Valor pago menor que o total do cupom.";

    if (!c) return NULL;
    cupom_numera(c, cuf, cnpj_emit, nserie, numero, sessao);
    cents_fmt(c->vcfe, sizeof c->vcfe, vcfe);
    int tem_dest = xml_el(inf.in, inf.in_end, "dest", &dest);
    if (tem_dest && !xml_text(dest.in, dest.in_end, "CPF", c->cpfcnpj, sizeof c->cpfcnpj))
        xml_text(dest.in, dest.in_end, "CNPJ", c->cpfcnpj, sizeof c->cpfcnpj);
    snprintf(buf, sizeof buf, "%s|%s%s|%s|%s|%s", c->chave, c->demi, c->hemi, c->vcfe, c->cpfcnpj, signac);
    char *qr = qr_digest(buf);
    snprintf(c->qr, sizeof c->qr, "%s", qr ? qr : "");
    free(qr);

    sbuf o = { 0 };
    sb_str(&o, "<?xml version=\"1.0\" encoding=\"UTF-8\"?>");
    sb_fmt(&o, "<CFe><infCFe Id=\"CFe%s\" versao=\"%s\" versaoDadosEnt=\"%s\" versaoSB=\"%s\">", c->chave, "0.07",
           versao[0] ? versao : "0.07", "010000");
    cupom_ide(&o, cnpj, signac, caixa, c, cuf, nserie, amb[0] == '1' ? 1 : 2);
    sb_add(&o, emit.start, (size_t)(emit.end - emit.start));
    if (tem_dest) sb_add(&o, dest.start, (size_t)(dest.end - dest.start));
    else sb_str(&o, "<dest/>");
    if (xml_el(inf.in, inf.in_end, "entrega", &entrega)) sb_add(&o, entrega.start, (size_t)(entrega.end - entrega.start));
    long long rat_desc_resto = desc_sub, rat_acr_resto = acr_sub;
    for (int i = 0; i < n; i++) {
        xel prod;
        xml_el(det_start[i], det_end[i], "prod", &prod);
        long long rd = 0, ra = 0;
        if (i == n - 1) { rd = rat_desc_resto; ra = rat_acr_resto; }
        else if (tot_itens > 0) {
            rd = (long long)((__int128)desc_sub * item_val[i] / tot_itens);
            ra = (long long)((__int128)acr_sub * item_val[i] / tot_itens);
        }
        rat_desc_resto -= rd;
        rat_acr_resto -= ra;
        /* vProd goes after vUnCom; vItem and the shares after the last of indRegra, vDesc and vOutro. */
        xel vun, x;
        xml_el(prod.in, prod.in_end, "vUnCom", &vun);
        const char *depois = vun.end;
        if (xml_el(prod.in, prod.in_end, "indRegra", &x) && x.end > depois) depois = x.end;
        if (xml_el(prod.in, prod.in_end, "vDesc", &x) && x.end > depois) depois = x.end;
        if (xml_el(prod.in, prod.in_end, "vOutro", &x) && x.end > depois) depois = x.end;
        char vp[32], vi[32];
        long long lq, lv;
        char q[40], v[40], regra[4];
        xml_text(prod.in, prod.in_end, "qCom", q, sizeof q);
        xml_text(prod.in, prod.in_end, "vUnCom", v, sizeof v);
        xml_text(prod.in, prod.in_end, "indRegra", regra, sizeof regra);
        dec_parse(q, 4, &lq);
        dec_parse(v, 3, &lv);
        cents_fmt(vp, sizeof vp, to_cents((__int128)lq * lv, 7, regra[0] == 'T'));
        cents_fmt(vi, sizeof vi, item_val[i]);
        sb_add(&o, det_start[i], (size_t)(vun.end - det_start[i]));
        sb_fmt(&o, "<vProd>%s</vProd>", vp);
        sb_add(&o, vun.end, (size_t)(depois - vun.end));
        sb_fmt(&o, "<vItem>%s</vItem>", vi);
        if (rd) { cents_fmt(vp, sizeof vp, rd); sb_fmt(&o, "<vRatDesc>%s</vRatDesc>", vp); }
        if (ra) { cents_fmt(vp, sizeof vp, ra); sb_fmt(&o, "<vRatAcr>%s</vRatAcr>", vp); }
        sb_add(&o, depois, (size_t)(det_end[i] - depois));
    }
    char a1[32], a2[32], a3[32], a4[32], a5[32], a6[32];
    cents_fmt(a1, sizeof a1, tot_icms);
    cents_fmt(a2, sizeof a2, tot_prod);
    cents_fmt(a3, sizeof a3, tot_desc);
    cents_fmt(a4, sizeof a4, tot_pis);
    cents_fmt(a5, sizeof a5, tot_cofins);
    cents_fmt(a6, sizeof a6, tot_outro);
    sb_fmt(&o, "<total><ICMSTot><vICMS>%s</vICMS><vProd>%s</vProd><vDesc>%s</vDesc><vPIS>%s</vPIS><vCOFINS>%s</vCOFINS>"
              "<vPISST>0.00</vPISST><vCOFINSST>0.00</vCOFINSST><vOutro>%s</vOutro></ICMSTot><vCFe>%s</vCFe>",
           a1, a2, a3, a4, a5, a6, c->vcfe);
    if (tem_dae) sb_add(&o, dae.start, (size_t)(dae.end - dae.start));
    if (tot_lei) { cents_fmt(a1, sizeof a1, tot_lei); sb_fmt(&o, "<vCFeLei12741>%s</vCFeLei12741>", a1); }
    sb_str(&o, "</total><pgto>");
    sb_add(&o, pgto.in, (size_t)(pgto.in_end - pgto.in));
    cents_fmt(a1, sizeof a1, pago - vcfe);
    sb_fmt(&o, "<vTroco>%s</vTroco></pgto>", a1);
    if (xml_el(inf.in, inf.in_end, "infAdic", &infadic)) sb_add(&o, infadic.start, (size_t)(infadic.end - infadic.start));
    sb_str(&o, "</infCFe></CFe>");
    c->xml = o.s;
    return NULL;
}

static void write_file(const char *name, const char *text)
{
    char tmp[256];
    snprintf(tmp, sizeof tmp, "%s.tmp", name);
    FILE *f = fopen(tmp, "w");
    if (!f) return;
    fputs(text, f);
    fclose(f);
    rename(tmp, name);
}

static char *read_file(const char *name)
{
    FILE *f = fopen(name, "r");
    if (!f) return NULL;
    sbuf b = { 0 };
    char chunk[4096];
    size_t n;
    while ((n = fread(chunk, 1, sizeof chunk, f)) > 0) sb_add(&b, chunk, n);
    fclose(f);
    return b.s;
}

/* "sessao|EEEEE|CCCC|mensagem|cod|mensagemSEFAZ|arquivo base64|timeStamp|chave|valor|CPF/CNPJ|assinatura QR". */
static const char *sat_reply_cupom(int sessao, const char *code, const char *msg, const cupom *c)
{
    char dh[20];
    char *b = b64((const unsigned char *)c->xml, strlen(c->xml)), *t = NULL;
    now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
    if (asprintf(&t, "%d|%s|0000|%s|||%s|%s|CFe%s|%s|%s|%s", sessao, code, msg, b ? b : "", dh, c->chave, c->vcfe, c->cpfcnpj, c->qr) < 0) t = NULL;
    free(b);
    sat_log("SAT", "info", msg);
    return sat_set_answer(sessao, t);
}

/* ---------- the device's functions ---------- */
const char *AbreSerialSAT(void)
{
    pthread_mutex_lock(&sat_lock);
    free(sat_answer);
    sat_answer = strdup("1"); /* the port is open: the device is attached */
    pthread_mutex_unlock(&sat_lock);
    return sat_answer;
}

const char *CodigoErro(void)
{
    pthread_mutex_lock(&sat_lock);
    free(sat_answer);
    sat_answer = strdup(sat_last_code);
    pthread_mutex_unlock(&sat_lock);
    return sat_answer;
}

const char *ConsultarSAT(int sessao)
{
    pthread_mutex_lock(&sat_lock);
    const char *r = sat_reply(sessao, "08000", "SAT em operação.", NULL);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *AtivarSAT(int sessao, int sub, char *codigo, char *cnpj, int uf)
{
    const char *r;
    char t[16];
    pthread_mutex_lock(&sat_lock);
    if (sat_ativado()) r = sat_reply(sessao, "04003", "SAT já ativado.", "");
    else if (sub < 1 || sub > 3) r = sat_reply(sessao, "04099", "Subcomando inválido.", "");
    else if (!codigo || strlen(codigo) < 8 || strlen(codigo) > 32) r = sat_reply(sessao, "04099", "Código de ativação inválido.", "");
    else if (!cnpj || !digits_only(cnpj, 14)) r = sat_reply(sessao, "04002", "SEFAZ não reconhece este SAT (CNPJ inválido).", "");
    else if (uf < 11 || uf > 53) r = sat_reply(sessao, "04099", "Código da UF inválido.", "");
    else {
        st_set("ATIVADO", "1");
        st_set("CODIGO_ATIVACAO", codigo);
        st_set("CNPJ", cnpj);
        snprintf(t, sizeof t, "%d", uf);
        st_set("UF", t);
        now_fmt(t, sizeof t, "%Y%m%d");
        st_set("DATA_ATIVACAO", t);
        if (sub == 1) r = sat_reply(sessao, "04000", "Ativado corretamente.", "");
        else {
            char nserie[16], pedido[128];
            st_get("NSERIE", "000000001", nserie, sizeof nserie);
            snprintf(pedido, sizeof pedido, "CNPJ=%s;NSERIE=%s;UF=%d", cnpj, nserie, uf);
            char *csr = b64((const unsigned char *)pedido, strlen(pedido));
            r = sat_reply(sessao, "04006", "CSR ICP-BRASIL criado com sucesso.", csr ? csr : "");
            free(csr);
        }
    }
    vb_str_volta(codigo);
    vb_str_volta(cnpj);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *ConsultarStatusOperacional(int sessao, char *codigo)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "10001", "Código de ativação inválido.", NULL);
    else {
        char nserie[16], tipo[16], ip[40], mascara[40], gw[40], dns1[40], dns2[40], dh[20], ultima[64], dhcfe[20], ativ[12], venc[12];
        st_get("NSERIE", "000000001", nserie, sizeof nserie);
        st_get("TIPO_LAN", "DHCP", tipo, sizeof tipo);
        st_get("LAN_IP", "127.0.0.1", ip, sizeof ip);
        st_get("LAN_MASK", "255.0.0.0", mascara, sizeof mascara);
        st_get("LAN_GW", "127.0.0.1", gw, sizeof gw);
        st_get("LAN_DNS1", "127.0.0.1", dns1, sizeof dns1);
        st_get("LAN_DNS2", "127.0.0.1", dns2, sizeof dns2);
        st_get("ULTIMA_CHAVE", "", ultima, sizeof ultima);
        st_get("DH_ULTIMO_CFE", "", dhcfe, sizeof dhcfe);
        st_get("DATA_ATIVACAO", "", ativ, sizeof ativ);
        now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
        /* The certificate is valid for five years from the activation; without its date, neither date is known. */
        if (strlen(ativ) >= 8) snprintf(venc, sizeof venc, "%04d%.4s", atoi(ativ) / 10000 + 5, ativ + 4);
        else venc[0] = 0;
        /* Memory: the file system the device's files are kept on. */
        struct statvfs fs;
        unsigned long long total = 0, usada = 0;
        if (statvfs(".", &fs) == 0) {
            total = (unsigned long long)fs.f_blocks * fs.f_frsize / (1024 * 1024);
            usada = (unsigned long long)(fs.f_blocks - fs.f_bfree) * fs.f_frsize / (1024 * 1024);
        }
        char zeros[45];
        memset(zeros, '0', 44);
        zeros[44] = 0;
        sbuf e = { 0 };
        sb_fmt(&e, "%s|%s|%s|00:00:00:00:00:00|%s|%s|%s|%s|CONECTADO|ALTO|%llu MB|%llu MB|%s|%s|%s|%s|%s|%s|%s|%s|%s|%s|%d",
               nserie, tipo, ip, mascara, gw, dns1, dns2, total, usada, dh, SAT_VER_SB, SAT_VER_LAYOUT,
               ultima[0] ? ultima : zeros, zeros, zeros, dhcfe, dh, ativ, venc, st_num("BLOQUEADO") ? 2 : 0);
        r = sat_reply(sessao, "10000", "Resposta com Sucesso.", e.s);
        free(e.s);
    }
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *ConsultarNumeroSessao(int sessao, char *codigo, int consulta)
{
    const char *r = NULL;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "11001", "Código de ativação inválido.", NULL);
    else {
        for (int i = 0; i < SAT_SESSOES && !r; i++)
            if (sat_sessoes[i].answer && sat_sessoes[i].sessao == consulta) {
                free(sat_answer);
                sat_answer = strdup(sat_sessoes[i].answer);
                r = sat_answer;
            }
        if (!r) r = sat_reply(sessao, "11003", "Sessão não existe.", NULL);
    }
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *ConfigurarInterfaceDeRede(int sessao, char *codigo, char *dados)
{
    const char *r;
    char root[64];
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "12001", "Código de ativação inválido.", NULL);
    else if (!dados || xml_check(dados, root, sizeof root) || strcmp(root, "config") != 0)
        r = sat_reply(sessao, "12002", "Dados fora do padrão a ser informado.", NULL);
    else {
        static const char *tags[][2] = { { "tipoLan", "TIPO_LAN" }, { "lanIP", "LAN_IP" }, { "lanMask", "LAN_MASK" },
                                         { "lanGW", "LAN_GW" }, { "lanDNS1", "LAN_DNS1" }, { "lanDNS2", "LAN_DNS2" } };
        const char *end = dados + strlen(dados);
        char v[64];
        for (size_t i = 0; i < sizeof tags / sizeof tags[0]; i++)
            if (xml_text(dados, end, tags[i][0], v, sizeof v)) st_set(tags[i][1], v);
        r = sat_reply(sessao, "12000", "Rede Configurada.", NULL);
    }
    vb_str_volta(codigo);
    vb_str_volta(dados);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *AssociarAssinatura(int sessao, char *codigo, char *cnpjs, char *assinatura)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "13001", "Código de ativação inválido.", NULL);
    else if (!cnpjs || !digits_only(cnpjs, 28) || !assinatura || !assinatura[0])
        r = sat_reply(sessao, "13003", "Assinatura fora do padrão informado.", NULL);
    else {
        st_set("CNPJ_AC", cnpjs);
        st_set("SIGN_AC", assinatura);
        r = sat_reply(sessao, "13000", "Assinatura do AC Registrada.", NULL);
    }
    vb_str_volta(codigo);
    vb_str_volta(cnpjs);
    vb_str_volta(assinatura);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *BloquearSAT(int sessao, char *codigo)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "16001", "Código de ativação inválido.", NULL);
    else if (st_num("BLOQUEADO")) r = sat_reply(sessao, "16002", "SAT já bloqueado pelo contribuinte.", NULL);
    else { st_set("BLOQUEADO", "1"); r = sat_reply(sessao, "16000", "Equipamento SAT será bloqueado.", NULL); }
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *DesbloquearSAT(int sessao, char *codigo)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "17001", "Código de ativação inválido.", NULL);
    else if (!st_num("BLOQUEADO")) r = sat_reply(sessao, "17002", "SAT não está bloqueado.", NULL);
    else { st_set("BLOQUEADO", "0"); r = sat_reply(sessao, "17000", "Equipamento SAT será desbloqueado.", NULL); }
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

/* opcao 1: the activation code checks; 2: the emergency code (only where sat_estado.ini holds one). */
const char *TrocarCodigoDeAtivacao(int sessao, char *codigo, int opcao, char *novo, char *confirma)
{
    const char *r;
    char emerg[128];
    pthread_mutex_lock(&sat_lock);
    st_get("CODIGO_EMERGENCIA", "", emerg, sizeof emerg);
    if (opcao == 1 && !sat_codigo_ok(codigo)) r = sat_reply(sessao, "18001", "Código de ativação inválido.", NULL);
    else if (opcao == 2 && (!sat_ativado() || !emerg[0] || !codigo || strcmp(codigo, emerg)))
        r = sat_reply(sessao, "18002", "Código de ativação de emergência incorreto.", NULL);
    else if (opcao != 1 && opcao != 2) r = sat_reply(sessao, "18099", "Opção inválida.", NULL);
    else if (!novo || !confirma || strcmp(novo, confirma) || strlen(novo) < 8 || strlen(novo) > 32)
        r = sat_reply(sessao, "18003", "Código de ativação novo e confirmação não conferem.", NULL);
    else { st_set("CODIGO_ATIVACAO", novo); r = sat_reply(sessao, "18000", "Código de ativação alterado com sucesso.", NULL); }
    vb_str_volta(codigo);
    vb_str_volta(novo);
    vb_str_volta(confirma);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *AtualizarSoftwareSAT(int sessao, char *codigo)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "14001", "Código de ativação inválido.", NULL);
    else r = sat_reply(sessao, "14000", "Software atualizado com sucesso.", NULL);
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *ExtrairLogs(int sessao, char *codigo)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "15001", "Código de ativação inválido.", NULL);
    else {
        char *log = read_file(SAT_LOG);
        char *b = b64((const unsigned char *)(log ? log : ""), log ? strlen(log) : 0);
        r = sat_reply(sessao, "15000", "Transferência completa.", b ? b : "");
        free(b);
        free(log);
    }
    vb_str_volta(codigo);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *ComunicarCertificadoICPBRASIL(int sessao, char *codigo, char *certificado)
{
    const char *r;
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "05001", "Código de ativação inválido.", NULL);
    else if (!certificado || strlen(certificado) < 16) r = sat_reply(sessao, "05002", "Certificado inválido.", NULL);
    else { st_set("CERTIFICADO_ICP", "1"); r = sat_reply(sessao, "05000", "Certificado transmitido com sucesso.", NULL); }
    vb_str_volta(codigo);
    vb_str_volta(certificado);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

/* The test sale is built as a real one but takes no number and is not kept. */
const char *TesteFimAFim(int sessao, char *codigo, char *venda)
{
    const char *r;
    cupom c = { 0 };
    pthread_mutex_lock(&sat_lock);
    if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "09001", "Código de ativação inválido.", NULL);
    else {
        const char *motivo = venda ? cupom_da_venda(venda, sessao, st_num("ULTIMO_NCFE") + 1, &c) : "Venda vazia.";
        if (motivo) r = sat_reply(sessao, "09002", motivo, NULL);
        else {
            char dh[20], *b = b64((const unsigned char *)c.xml, strlen(c.xml)), *t = NULL;
            now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
            if (asprintf(&t, "%d|09000|Emitido com sucesso.|||%s|%s|%s|CFe%s", sessao, b ? b : "", dh, c.ncfe, c.chave) < 0) t = NULL;
            free(b);
            sat_log("SAT", "info", "Teste fim a fim emitido.");
            r = sat_set_answer(sessao, t);
        }
    }
    free(c.xml);
    vb_str_volta(codigo);
    vb_str_volta(venda);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

const char *EnviarDadosVenda(int sessao, char *codigo, char *venda)
{
    const char *r;
    cupom c = { 0 };
    pthread_mutex_lock(&sat_lock);
    if (!sat_ativado()) r = sat_reply(sessao, "06002", "SAT ainda não ativado.", NULL);
    else if (!sat_codigo_ok(codigo)) r = sat_reply(sessao, "06001", "Código de ativação inválido.", NULL);
    else if (st_num("BLOQUEADO")) r = sat_reply(sessao, "06006", "SAT bloqueado pelo contribuinte.", NULL);
    else if (!venda || strlen(venda) > 1500 * 1024) r = sat_reply(sessao, "06005", "Tamanho do CF-e-SAT superior a 1.500KB.", NULL);
    else {
        long numero = st_num("ULTIMO_NCFE") % 999999 + 1;
        const char *motivo = cupom_da_venda(venda, sessao, numero, &c);
        if (motivo) {
            char msg[256];
            snprintf(msg, sizeof msg, "Rejeição: %s", motivo);
            r = sat_reply(sessao, "06010", msg, NULL);
        } else {
            char t[32], dh[20];
            write_file(SAT_ULTIMA, c.xml);
            snprintf(t, sizeof t, "%ld", numero);
            st_set("ULTIMO_NCFE", t);
            st_set("ULTIMA_CHAVE", c.chave);
            st_set("ULTIMA_CANCELADA", "0");
            now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
            st_set("DH_ULTIMO_CFE", dh);
            r = sat_reply_cupom(sessao, "06000", "Emitido com sucesso + conteúdo notas.", &c);
        }
    }
    free(c.xml);
    vb_str_volta(codigo);
    vb_str_volta(venda);
    pthread_mutex_unlock(&sat_lock);
    return r;
}

/* Cancels the last sale: the key sent (with or without "CFe") must be the last coupon's, not yet cancelled, and the
   cancellation's XML a CFeCanc naming it in chCanc. The cancellation gets the next coupon number. */
const char *CancelarUltimaVenda(int sessao, char *codigo, char *chave, char *dados)
{
    const char *r;
    char ultima[64], root[64];
    pthread_mutex_lock(&sat_lock);
    st_get("ULTIMA_CHAVE", "", ultima, sizeof ultima);
    const char *ch = chave && strncmp(chave, "CFe", 3) == 0 ? chave + 3 : chave;
    char *orig = read_file(SAT_ULTIMA);
    xel inf, ide;
    char chcanc[64] = "";
    const char *motivo = NULL;
    if (dados) {
        motivo = xml_check(dados, root, sizeof root);
        if (!motivo && strcmp(root, "CFeCanc")) motivo = "o elemento raiz não é CFeCanc";
        if (!motivo && !xml_el(dados, dados + strlen(dados), "infCFe", &inf)) motivo = "grupo infCFe ausente";
        if (!motivo && !xml_el(inf.in, inf.in_end, "ide", &ide)) motivo = "grupo ide ausente";
        if (!motivo) {
            xml_attr(inf.start, "chCanc", chcanc, sizeof chcanc);
            if (strcmp(strncmp(chcanc, "CFe", 3) == 0 ? chcanc + 3 : chcanc, ch ? ch : "")) motivo = "chCanc não é a chave informada";
        }
    } else motivo = "dados do cancelamento ausentes";
    if (!sat_ativado() || !sat_codigo_ok(codigo)) r = sat_reply(sessao, "07001", "Código de ativação inválido.", NULL);
    else if (st_num("BLOQUEADO")) r = sat_reply(sessao, "07003", "SAT bloqueado pelo contribuinte.", NULL);
    else if (!ch || !ultima[0] || strcmp(ch, ultima) || st_num("ULTIMA_CANCELADA") || !orig)
        r = sat_reply(sessao, "07002", "Cupom inválido.", NULL);
    else if (motivo) {
        char msg[256];
        snprintf(msg, sizeof msg, "Rejeição: %s.", motivo);
        r = sat_reply(sessao, "07007", msg, NULL);
    } else {
        const char *oend = orig + strlen(orig);
        xel oinf, oide, emit, dest, total;
        char cuf[8], nserie[16], cnpj_emit[32] = "", odemi[16], ohemi[16], cnpj[32], signac[512], caixa[16], buf[1024];
        cupom c = { 0 };
        xml_el(orig, oend, "infCFe", &oinf);
        xml_el(oinf.in, oinf.in_end, "ide", &oide);
        xml_text(oide.in, oide.in_end, "dEmi", odemi, sizeof odemi);
        xml_text(oide.in, oide.in_end, "hEmi", ohemi, sizeof ohemi);
        int tem_emit = xml_el(oinf.in, oinf.in_end, "emit", &emit);
        if (tem_emit) xml_text(emit.in, emit.in_end, "CNPJ", cnpj_emit, sizeof cnpj_emit);
        int tem_dest = xml_el(oinf.in, oinf.in_end, "dest", &dest);
        if (xml_el(oinf.in, oinf.in_end, "total", &total))
            xml_text(total.in, total.in_end, "vCFe", c.vcfe, sizeof c.vcfe);
        if (tem_dest && !xml_text(dest.in, dest.in_end, "CPF", c.cpfcnpj, sizeof c.cpfcnpj))
            xml_text(dest.in, dest.in_end, "CNPJ", c.cpfcnpj, sizeof c.cpfcnpj);
        xml_text(ide.in, ide.in_end, "CNPJ", cnpj, sizeof cnpj);
        xml_text(ide.in, ide.in_end, "signAC", signac, sizeof signac);
        xml_text(ide.in, ide.in_end, "numeroCaixa", caixa, sizeof caixa);
        st_get("UF", "35", cuf, sizeof cuf);
        st_get("NSERIE", "000000001", nserie, sizeof nserie);
        long numero = st_num("ULTIMO_NCFE") % 999999 + 1;
        cupom_numera(&c, cuf, cnpj_emit, nserie, numero, sessao);
        snprintf(buf, sizeof buf, "%s|%s%s|%s|%s|%s", c.chave, c.demi, c.hemi, c.vcfe, c.cpfcnpj, signac);
        char *qr = qr_digest(buf);
        snprintf(c.qr, sizeof c.qr, "%s", qr ? qr : "");
        free(qr);
        sbuf o = { 0 };
        sb_fmt(&o, "<?xml version=\"1.0\" encoding=\"UTF-8\"?><CFeCanc><infCFe Id=\"CFe%s\" chCanc=\"CFe%s\" versao=\"0.07\">"
                   "<dEmi>%s</dEmi><hEmi>%s</hEmi>", c.chave, ultima, odemi, ohemi);
        cupom_ide(&o, cnpj, signac, caixa, &c, cuf, nserie, 0);
        if (tem_emit) sb_add(&o, emit.start, (size_t)(emit.end - emit.start));
        if (tem_dest) sb_add(&o, dest.start, (size_t)(dest.end - dest.start));
        else sb_str(&o, "<dest/>");
        sb_fmt(&o, "<total><vCFe>%s</vCFe></total></infCFe></CFeCanc>", c.vcfe);
        c.xml = o.s;
        char t[32], dh[20];
        snprintf(t, sizeof t, "%ld", numero);
        st_set("ULTIMO_NCFE", t);
        st_set("ULTIMA_CANCELADA", "1");
        now_fmt(dh, sizeof dh, "%Y%m%d%H%M%S");
        st_set("DH_ULTIMO_CFE", dh);
        r = sat_reply_cupom(sessao, "07000", "Cupom cancelado com sucesso + conteúdo CF-e-SAT cancelado.", &c);
        free(c.xml);
    }
    free(orig);
    vb_str_volta(codigo);
    vb_str_volta(chave);
    vb_str_volta(dados);
    pthread_mutex_unlock(&sat_lock);
    return r;
}
