/* Stand-in for user32's window calls (SetParent, SetForegroundWindow, SetFocus) under Mono's X11 WinForms, where a
   control's Handle is an X window: done through the X server (libxcb, loaded when first needed); with no display,
   or a handle that is no window, they do nothing and report failure as Windows does (0). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <pthread.h>
#include <stdint.h>
#include <stdlib.h>

typedef struct xcb_connection_t xcb_connection_t;
typedef struct { unsigned int sequence; } xcb_cookie_t;
/* Replies: only the fields read here, at their places in the X protocol. */
typedef struct { uint8_t response_type, pad0; uint16_t sequence; uint32_t length, root, parent; } xcb_query_tree_reply_t;
typedef struct { uint8_t response_type, revert_to; uint16_t sequence; uint32_t length, focus; } xcb_get_input_focus_reply_t;

static struct {
    xcb_connection_t *(*connect)(const char *, int *);
    int (*has_error)(xcb_connection_t *);
    int (*flush)(xcb_connection_t *);
    xcb_cookie_t (*reparent)(xcb_connection_t *, uint32_t, uint32_t, int16_t, int16_t);
    xcb_cookie_t (*set_focus)(xcb_connection_t *, uint8_t, uint32_t, uint32_t);
    xcb_cookie_t (*configure)(xcb_connection_t *, uint32_t, uint16_t, const void *);
    xcb_cookie_t (*query_tree)(xcb_connection_t *, uint32_t);
    xcb_query_tree_reply_t *(*query_tree_reply)(xcb_connection_t *, xcb_cookie_t, void **);
    xcb_cookie_t (*get_focus)(xcb_connection_t *);
    xcb_get_input_focus_reply_t *(*get_focus_reply)(xcb_connection_t *, xcb_cookie_t, void **);
    void *(*request_check)(xcb_connection_t *, xcb_cookie_t);
} xcb;

static pthread_mutex_t x_lock = PTHREAD_MUTEX_INITIALIZER;
static xcb_connection_t *x_con;
static int x_tried;

/* The connection to the display, opened once; NULL where there is none. */
static xcb_connection_t *x_conexao(void)
{
    if (x_tried) return x_con;
    x_tried = 1;
    void *lib = dlopen("libxcb.so.1", RTLD_NOW | RTLD_LOCAL);
    if (!lib) return NULL;
#define LOAD(f, n) if (!(*(void **)&xcb.f = dlsym(lib, n))) return NULL
    LOAD(connect, "xcb_connect");
    LOAD(has_error, "xcb_connection_has_error");
    LOAD(flush, "xcb_flush");
    LOAD(reparent, "xcb_reparent_window_checked");
    LOAD(set_focus, "xcb_set_input_focus_checked");
    LOAD(configure, "xcb_configure_window_checked");
    LOAD(query_tree, "xcb_query_tree");
    LOAD(query_tree_reply, "xcb_query_tree_reply");
    LOAD(get_focus, "xcb_get_input_focus");
    LOAD(get_focus_reply, "xcb_get_input_focus_reply");
    LOAD(request_check, "xcb_request_check");
#undef LOAD
    if (!getenv("DISPLAY")) return NULL;
    xcb_connection_t *c = xcb.connect(NULL, NULL);
    if (!c || xcb.has_error(c)) return NULL;
    x_con = c;
    return x_con;
}

/* The window's parent, 0 when the handle is no window. */
static uint32_t x_pai(xcb_connection_t *c, uint32_t w, uint32_t *raiz)
{
    void *err = NULL;
    xcb_query_tree_reply_t *r = xcb.query_tree_reply(c, xcb.query_tree(c, w), &err);
    free(err);
    if (!r) return 0;
    uint32_t p = r->parent;
    if (raiz) *raiz = r->root;
    free(r);
    return p;
}

static int x_ok(xcb_connection_t *c, xcb_cookie_t k)
{
    void *err = xcb.request_check(c, k);
    if (err) { free(err); return 0; }
    return 1;
}

/* Moves the child into the new parent's window (into the root window for 0); returns the previous parent, or 0.
   Mono's Handle is a control's client window, inside the control's outer window: the outer one is moved. */
intptr_t SetParent(intptr_t filho, intptr_t pai)
{
    intptr_t r = 0;
    pthread_mutex_lock(&x_lock);
    xcb_connection_t *c = x_conexao();
    uint32_t raiz = 0, janela = (uint32_t)filho, antes;
    if (c && filho && (antes = x_pai(c, janela, &raiz)) != 0) {
        if (antes != raiz) {
            janela = antes;
            antes = x_pai(c, janela, NULL);
        }
        uint32_t novo = pai ? (uint32_t)pai : raiz;
        if (antes && x_ok(c, xcb.reparent(c, janela, novo, 0, 0))) r = (intptr_t)antes;
        xcb.flush(c);
    }
    pthread_mutex_unlock(&x_lock);
    return r;
}

/* Raises the window and gives it the keyboard; nonzero when done. */
int SetForegroundWindow(intptr_t janela)
{
    int r = 0;
    pthread_mutex_lock(&x_lock);
    xcb_connection_t *c = x_conexao();
    if (c && janela) {
        const uint32_t acima = 0; /* stack mode Above */
        int subiu = x_ok(c, xcb.configure(c, (uint32_t)janela, 64 /* stack mode */, &acima));
        int foco = x_ok(c, xcb.set_focus(c, 2 /* revert to parent */, (uint32_t)janela, 0 /* current time */));
        r = subiu && foco;
        xcb.flush(c);
    }
    pthread_mutex_unlock(&x_lock);
    return r;
}

/* Gives the window the keyboard; returns the window that had it, or 0. */
intptr_t SetFocus(intptr_t janela)
{
    intptr_t r = 0;
    pthread_mutex_lock(&x_lock);
    xcb_connection_t *c = x_conexao();
    if (c && janela) {
        void *err = NULL;
        xcb_get_input_focus_reply_t *f = xcb.get_focus_reply(c, xcb.get_focus(c), &err);
        free(err);
        if (x_ok(c, xcb.set_focus(c, 2, (uint32_t)janela, 0)) && f) r = (intptr_t)f->focus;
        free(f);
        xcb.flush(c);
    }
    pthread_mutex_unlock(&x_lock);
    return r;
}
