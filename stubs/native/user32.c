/*
 * Stand-in for user32.dll under Mono (mapped by <dllmap> in App.exe.config), only the functions
 * the program calls. A window handle under Mono's Windows Forms is the X11 client window id.
 * PostMessage: queues the message for the form as Mono's own PostMessage does (an X11
 *   ClientMessage of type _SWF_PostMessageAtom), so WndProc gets it from the message loop.
 * GetWindowPlacement: the normal bounds are the X11 geometry of the top-level window (the window
 *   manager's frame; with none, Mono's own estimate of a sizable caption frame is added back).
 * SetForegroundWindow: plain stand-in.
 * libX11 is opened at run time, so the build needs no X11 headers.
 * Build: gcc -shared -fPIC -o libuser32stub.so user32.c -ldl
 */
#include <dlfcn.h>
#include <stdint.h>
#include <string.h>

typedef unsigned long XID;
typedef struct {
    int type; unsigned long serial; int send_event; void *display; XID window;
    XID message_type; int format; long l[5];
} XClientMessageEvent;
typedef union { int type; XClientMessageEvent xclient; long pad[24]; } XEvent;

typedef struct { int x, y; } POINT;
typedef struct { int left, top, right, bottom; } RECT;
typedef struct {
    unsigned int length, flags, showCmd;
    POINT ptMinPosition, ptMaxPosition;
    RECT rcNormalPosition;
} WINDOWPLACEMENT;

static void *display;
static void *(*pXOpenDisplay)(const char *);
static XID (*pXInternAtom)(void *, const char *, int);
static int (*pXSendEvent)(void *, XID, int, long, XEvent *);
static int (*pXFlush)(void *);
static int (*pXQueryTree)(void *, XID, XID *, XID *, XID **, unsigned int *);
static int (*pXFree)(void *);
static int (*pXGetGeometry)(void *, XID, XID *, int *, int *, unsigned int *, unsigned int *,
                            unsigned int *, unsigned int *);

static int x11(void)
{
    void *lib;
    if (display) return 1;
    if (!(lib = dlopen("libX11.so.6", RTLD_NOW))) return 0;
    pXOpenDisplay = dlsym(lib, "XOpenDisplay");
    pXInternAtom = dlsym(lib, "XInternAtom");
    pXSendEvent = dlsym(lib, "XSendEvent");
    pXFlush = dlsym(lib, "XFlush");
    pXQueryTree = dlsym(lib, "XQueryTree");
    pXFree = dlsym(lib, "XFree");
    pXGetGeometry = dlsym(lib, "XGetGeometry");
    display = pXOpenDisplay(NULL);
    return display != NULL;
}

int PostMessage(void *hWnd, unsigned int msg, void *wParam, intptr_t *lParam)
{
    XEvent ev;
    if (!hWnd || !x11()) return 0;
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = 33; /* ClientMessage */
    ev.xclient.window = (XID)hWnd;
    ev.xclient.message_type = pXInternAtom(display, "_SWF_PostMessageAtom", 0);
    ev.xclient.format = 32;
    ev.xclient.l[0] = (long)hWnd;
    ev.xclient.l[1] = (long)msg;
    ev.xclient.l[2] = (long)wParam;
    ev.xclient.l[3] = (long)lParam;
    if (!pXSendEvent(display, (XID)hWnd, 0, 0, &ev)) return 0;
    pXFlush(display);
    return 1;
}

int GetWindowPlacement(void *hWnd, WINDOWPLACEMENT *wp)
{
    XID w = (XID)hWnd, root, parent, *children, r;
    unsigned int n, width, height, border, depth;
    int x, y, levels = 0;
    if (!hWnd || !wp || !x11()) return 0;
    /* Climb to the top-level window (a window manager's frame when there is one). */
    for (;;) {
        if (!pXQueryTree(display, w, &root, &parent, &children, &n)) return 0;
        if (children) pXFree(children);
        if (parent == root) break;
        w = parent;
        levels++;
    }
    if (!pXGetGeometry(display, w, &r, &x, &y, &width, &height, &border, &depth)) return 0;
    /* Client window in Mono's whole window, no frame above: borders 4, caption 19. */
    if (levels <= 1) { width += 8; height += 27; }
    wp->flags = 0;
    wp->showCmd = 1; /* SW_SHOWNORMAL */
    wp->ptMinPosition.x = wp->ptMinPosition.y = wp->ptMaxPosition.x = wp->ptMaxPosition.y = -1;
    wp->rcNormalPosition.left = x;
    wp->rcNormalPosition.top = y;
    wp->rcNormalPosition.right = x + (int)width;
    wp->rcNormalPosition.bottom = y + (int)height;
    return 1;
}

int SetForegroundWindow(void *hWnd)
{
    return hWnd != NULL;
}
