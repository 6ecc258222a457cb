/* Stand-in for Kernel32's INI functions (GetPrivateProfileString, WritePrivateProfileString) under Mono:
   reads and writes real INI files with Windows' rules. Strings arrive as UTF-8 (Declare Auto/Ansi under Mono). */
#define _GNU_SOURCE
#include <ctype.h>
#include <dirent.h>
#include <errno.h>
#include <fcntl.h>
#include <libgen.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <unistd.h>

#include "vbstr.h"

/* Windows compares file names without case: "GwConfig.ini" and "Gwconfig.ini" are one file.
   When the exact name does not exist, a file of the same folder whose name differs only in case is used. */
static void ini_resolve(const char *name, char *out, size_t outsz)
{
    struct stat st;
    snprintf(out, outsz, "%s", name);
    if (stat(name, &st) == 0) return;
    char *a = strdup(name), *b = strdup(name);
    if (!a || !b) { free(a); free(b); return; }
    const char *dir = strchr(name, '/') ? dirname(a) : ".";
    const char *base = basename(b);
    DIR *d = opendir(dir);
    if (d) {
        struct dirent *e;
        while ((e = readdir(d)) != NULL) {
            if (strcasecmp(e->d_name, base) == 0) {
                if (strchr(name, '/')) snprintf(out, outsz, "%s/%s", dir, e->d_name);
                else snprintf(out, outsz, "%s", e->d_name);
                break;
            }
        }
        closedir(d);
    }
    free(a);
    free(b);
}

static char *ini_read_fd(int fd, size_t *len)
{
    size_t cap = 4096, n = 0;
    char *buf = malloc(cap + 1);
    if (!buf) return NULL;
    for (;;) {
        if (n == cap) {
            char *nb = realloc(buf, cap * 2 + 1);
            if (!nb) { free(buf); return NULL; }
            buf = nb;
            cap *= 2;
        }
        ssize_t r = read(fd, buf + n, cap - n);
        if (r < 0) { if (errno == EINTR) continue; free(buf); return NULL; }
        if (r == 0) break;
        n += (size_t)r;
    }
    buf[n] = 0;
    *len = n;
    return buf;
}

/* One line of the file: [start, end) without its line break. */
typedef struct { const char *start; size_t len; } ini_line;

static int ini_next_line(const char **p, const char *end, ini_line *line)
{
    if (*p >= end) return 0;
    const char *s = *p, *e = memchr(s, '\n', (size_t)(end - s));
    const char *next = e ? e + 1 : end;
    if (!e) e = end;
    if (e > s && e[-1] == '\r') e--;
    line->start = s;
    line->len = (size_t)(e - s);
    *p = next;
    return 1;
}

static void ini_trim(const char **s, size_t *len)
{
    while (*len && isspace((unsigned char)**s)) { (*s)++; (*len)--; }
    while (*len && isspace((unsigned char)(*s)[*len - 1])) (*len)--;
}

/* Section header "[name]": gives the trimmed name. */
static int ini_is_section(const ini_line *l, const char **name, size_t *nlen)
{
    const char *s = l->start;
    size_t n = l->len;
    ini_trim(&s, &n);
    if (n < 1 || s[0] != '[') return 0;
    const char *close = memchr(s, ']', n);
    if (!close) return 0;
    *name = s + 1;
    *nlen = (size_t)(close - s - 1);
    ini_trim(name, nlen);
    return 1;
}

/* "key=value" line (not a comment): gives the trimmed key and value. */
static int ini_is_key(const ini_line *l, const char **key, size_t *klen, const char **val, size_t *vlen)
{
    const char *s = l->start;
    size_t n = l->len;
    ini_trim(&s, &n);
    if (n == 0 || s[0] == ';') return 0;
    const char *eq = memchr(s, '=', n);
    if (!eq) return 0;
    *key = s;
    *klen = (size_t)(eq - s);
    ini_trim(key, klen);
    *val = eq + 1;
    *vlen = n - (size_t)(eq + 1 - s);
    ini_trim(val, vlen);
    return 1;
}

static int ini_eq(const char *a, size_t alen, const char *b)
{
    return strlen(b) == alen && strncasecmp(a, b, alen) == 0;
}

/* Copies up to size-1 bytes and a NUL; returns the bytes copied. */
static unsigned ini_copy(char *dst, unsigned size, const char *src, size_t len)
{
    if (size == 0) return 0;
    if (len > size - 1) len = size - 1;
    memcpy(dst, src, len);
    dst[len] = 0;
    return (unsigned)len;
}

/* Appends one NUL-terminated name to a double-NUL list; Windows ends a cut list with two NULs and returns size-2. */
static int ini_list_add(char *dst, unsigned size, unsigned *used, const char *s, size_t len)
{
    if (*used + len + 2 > size) {
        unsigned room = size >= 2 ? size - 2 : 0;
        if (*used < room) {
            size_t part = room - *used;
            memcpy(dst + *used, s, part);
        }
        if (size >= 2) { dst[size - 2] = 0; dst[size - 1] = 0; *used = size - 2; }
        else if (size == 1) { dst[0] = 0; *used = 0; }
        return 0;
    }
    memcpy(dst + *used, s, len);
    *used += (unsigned)len;
    dst[(*used)++] = 0;
    dst[*used] = 0;
    return 1;
}

__attribute__((visibility("hidden"))) int gw_ini_get(const char *app, const char *key, const char *def, char *ret, unsigned size, const char *file)
{
    if (!ret || size == 0) return 0;
    ret[0] = 0;
    if (size > 1) ret[1] = 0;
    char path[4096];
    size_t len = 0;
    char *text = NULL;
    if (file) {
        ini_resolve(file, path, sizeof path);
        int fd = open(path, O_RDONLY);
        if (fd >= 0) {
            flock(fd, LOCK_SH);
            text = ini_read_fd(fd, &len);
            flock(fd, LOCK_UN);
            close(fd);
        }
    }
    const char *p = text, *end = text ? text + len : NULL;
    ini_line l;
    unsigned used = 0;
    int in_section = 0;
    if (text) {
        while (ini_next_line(&p, end, &l)) {
            const char *n, *v;
            size_t nl, vl;
            if (ini_is_section(&l, &n, &nl)) {
                if (!app) {
                    if (!ini_list_add(ret, size, &used, n, nl)) { free(text); return (int)used; }
                    continue;
                }
                if (in_section) break;
                in_section = ini_eq(n, nl, app);
                continue;
            }
            if (!app || !in_section || !ini_is_key(&l, &n, &nl, &v, &vl)) continue;
            if (!key) {
                if (!ini_list_add(ret, size, &used, n, nl)) { free(text); return (int)used; }
                continue;
            }
            if (ini_eq(n, nl, key)) {
                /* A value wrapped in matching quotes comes back without them. */
                if (vl >= 2 && (v[0] == '"' || v[0] == '\'') && v[vl - 1] == v[0]) { v++; vl -= 2; }
                unsigned r = ini_copy(ret, size, v, vl);
                free(text);
                return (int)r;
            }
        }
        free(text);
    }
    if (!app || !key) return (int)used;
    /* Not found: the default, without its trailing blanks. */
    const char *d = def ? def : "";
    size_t dl = strlen(d);
    while (dl && d[dl - 1] == ' ') dl--;
    return (int)ini_copy(ret, size, d, dl);
}

int GetPrivateProfileString(char *app, char *key, char *def, char *ret, unsigned size, char *file)
{
    int r = gw_ini_get(app, key, def, ret, size, file);
    vb_str_volta(app);
    vb_str_volta(key);
    vb_str_volta(def);
    vb_str_volta(file);
    return r;
}

int GetPrivateProfileStringA(char *app, char *key, char *def, char *ret, unsigned size, char *file)
{
    return GetPrivateProfileString(app, key, def, ret, size, file);
}

typedef struct { char *buf; size_t len, cap; } ini_out;

static int ini_put(ini_out *o, const char *s, size_t n)
{
    if (o->len + n + 1 > o->cap) {
        size_t cap = (o->len + n + 1) * 2;
        char *nb = realloc(o->buf, cap);
        if (!nb) return 0;
        o->buf = nb;
        o->cap = cap;
    }
    memcpy(o->buf + o->len, s, n);
    o->len += n;
    o->buf[o->len] = 0;
    return 1;
}

static void ini_put_line(ini_out *o, const char *s, size_t n, const char *eol)
{
    ini_put(o, s, n);
    ini_put(o, eol, strlen(eol));
}

static void ini_put_key(ini_out *o, const char *key, const char *val, const char *eol)
{
    ini_put(o, key, strlen(key));
    ini_put(o, "=", 1);
    ini_put_line(o, val, strlen(val), eol);
}

/* key NULL deletes the section, value NULL deletes the key; otherwise the key is set, in place or at the
   end of its section, and a missing section is added at the end of the file. Returns nonzero on success. */
__attribute__((visibility("hidden"))) int gw_ini_write(const char *app, const char *key, const char *value, const char *file)
{
    if (!app || !file) return 0;
    char path[4096];
    ini_resolve(file, path, sizeof path);
    int fd = open(path, O_RDWR | O_CREAT, 0666);
    if (fd < 0) return 0;
    if (flock(fd, LOCK_EX) != 0) { close(fd); return 0; }
    size_t len = 0;
    char *text = ini_read_fd(fd, &len);
    if (!text) { close(fd); return 0; }
    const char *eol = (len > 0 && !strstr(text, "\r\n")) ? "\n" : "\r\n";
    ini_out o = { NULL, 0, 0 };
    ini_put(&o, "", 0);
    const char *p = text, *end = text + len;
    ini_line l;
    int in_section = 0, found_section = 0, done = 0;
    size_t section_end = 0; /* where a new key of the section goes: after its last non-blank line */
    while (ini_next_line(&p, end, &l)) {
        const char *n, *v;
        size_t nl, vl;
        if (ini_is_section(&l, &n, &nl)) {
            if (in_section && !done && key && value) {
                /* The key was not in the section: add it after the section's last line. */
                char *rest = strdup(o.buf + section_end);
                o.len = section_end;
                ini_put_key(&o, key, value, eol);
                ini_put(&o, rest, strlen(rest));
                free(rest);
                done = 1;
            }
            in_section = !found_section && ini_eq(n, nl, app);
            if (in_section) {
                found_section = 1;
                if (!key) continue; /* the section's header and keys are dropped */
            }
            ini_put_line(&o, l.start, l.len, eol);
            section_end = o.len;
            continue;
        }
        if (in_section) {
            if (!key) continue;
            if (!done && ini_is_key(&l, &n, &nl, &v, &vl) && ini_eq(n, nl, key)) {
                if (value) { /* the key keeps its spelling in the file */
                    ini_put(&o, n, nl);
                    ini_put(&o, "=", 1);
                    ini_put_line(&o, value, strlen(value), eol);
                }
                done = 1;
                section_end = o.len;
                continue;
            }
        }
        ini_put_line(&o, l.start, l.len, eol);
        const char *s = l.start;
        size_t sl = l.len;
        ini_trim(&s, &sl);
        if (in_section && sl) section_end = o.len;
    }
    if (key && value && !done) {
        if (in_section) {
            char *rest = strdup(o.buf + section_end);
            o.len = section_end;
            ini_put_key(&o, key, value, eol);
            ini_put(&o, rest, strlen(rest));
            free(rest);
        } else if (!found_section) {
            ini_put(&o, "[", 1);
            ini_put(&o, app, strlen(app));
            ini_put_line(&o, "]", 1, eol);
            ini_put_key(&o, key, value, eol);
        }
    }
    int ok = 1;
    if (!(len == o.len && memcmp(text, o.buf, len) == 0)) {
        if (lseek(fd, 0, SEEK_SET) < 0 || ftruncate(fd, 0) != 0) ok = 0;
        size_t off = 0;
        while (ok && off < o.len) {
            ssize_t w = write(fd, o.buf + off, o.len - off);
            if (w < 0) { if (errno == EINTR) continue; ok = 0; break; }
            off += (size_t)w;
        }
    }
    flock(fd, LOCK_UN);
    close(fd);
    free(text);
    free(o.buf);
    return ok;
}

int WritePrivateProfileString(char *app, char *key, char *value, char *file)
{
    int r = gw_ini_write(app, key, value, file);
    vb_str_volta(app);
    vb_str_volta(key);
    vb_str_volta(value);
    vb_str_volta(file);
    return r;
}

int WritePrivateProfileStringA(char *app, char *key, char *value, char *file)
{
    return WritePrivateProfileString(app, key, value, file);
}
