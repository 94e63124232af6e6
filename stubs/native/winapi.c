/*
 * winapi.c - a stand-in, on Linux/X11, for the Windows user32/kernel32 entry
 * points that the program declares with VB "Declare" statements.
 *
 * The same source is built twice, as libuser32.so and libkernel32.so:
 *   gcc -shared -fPIC -o libuser32.so   winapi.c -lX11
 *   gcc -shared -fPIC -o libkernel32.so winapi.c -lX11
 * and the two files sit beside the executable so that Mono finds them.
 * Plain C99; the only dependency is Xlib. Strings are ANSI and may be NULL.
 */
#define _POSIX_C_SOURCE 199309L

#include <stddef.h>
#include <string.h>
#include <errno.h>
#include <time.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <X11/Xatom.h>

typedef unsigned char  BYTE;
typedef unsigned short WORD;
typedef unsigned int   DWORD;

/* ANSI DEVMODE (DEVMODEA), natural alignment: 124 bytes up to
 * dmDisplayFrequency, 156 with the optional ICM/panning fields. */
typedef struct {
    BYTE  dmDeviceName[32];
    WORD  dmSpecVersion;
    WORD  dmDriverVersion;
    WORD  dmSize;
    WORD  dmDriverExtra;
    DWORD dmFields;
    union {
        struct {
            short dmOrientation, dmPaperSize, dmPaperLength, dmPaperWidth;
            short dmScale, dmCopies, dmDefaultSource, dmPrintQuality;
        } printer;
        struct {
            int   x, y;                 /* POINTL dmPosition */
            DWORD dmDisplayOrientation;
            DWORD dmDisplayFixedOutput;
        } display;
    } u;
    short dmColor;
    short dmDuplex;
    short dmYResolution;
    short dmTTOption;
    short dmCollate;
    BYTE  dmFormName[32];
    WORD  dmLogPixels;
    DWORD dmBitsPerPel;
    DWORD dmPelsWidth;
    DWORD dmPelsHeight;
    DWORD dmDisplayFlags;
    DWORD dmDisplayFrequency;
    /* optional fields, present only when dmSize covers them */
    DWORD dmICMMethod;
    DWORD dmICMIntent;
    DWORD dmMediaType;
    DWORD dmDitherType;
    DWORD dmReserved1;
    DWORD dmReserved2;
    DWORD dmPanningWidth;
    DWORD dmPanningHeight;
} DEVMODEA;

/* compile-time layout checks (C99 has no _Static_assert) */
typedef char check_fields_at_40[offsetof(DEVMODEA, dmFields) == 40 ? 1 : -1];
typedef char check_color_at_60[offsetof(DEVMODEA, dmColor) == 60 ? 1 : -1];
typedef char check_bpp_at_104[offsetof(DEVMODEA, dmBitsPerPel) == 104 ? 1 : -1];
typedef char check_freq_at_120[offsetof(DEVMODEA, dmDisplayFrequency) == 120 ? 1 : -1];
typedef char check_size_156[sizeof(DEVMODEA) == 156 ? 1 : -1];

#define DM_BITSPERPEL 0x00040000u
#define DM_PELSWIDTH  0x00080000u
#define DM_PELSHEIGHT 0x00100000u

#define DISP_CHANGE_SUCCESSFUL 0
#define DISP_CHANGE_FAILED    (-1)
#define DISP_CHANGE_BADMODE   (-2)

/* true when the caller's dmSize covers the whole of the given field */
#define DM_HAS(dm, field) \
    ((size_t)(dm)->dmSize >= offsetof(DEVMODEA, field) + sizeof((dm)->field))

/* ------------------------------------------------------------------ */
/* kernel32                                                           */
/* ------------------------------------------------------------------ */

void Sleep(int dwMilliseconds)
{
    unsigned int ms = (unsigned int)dwMilliseconds;
    struct timespec ts, rem;

    if (ms == 0xFFFFFFFFu) {            /* INFINITE */
        for (;;) {
            ts.tv_sec = 3600;
            ts.tv_nsec = 0;
            nanosleep(&ts, NULL);
        }
    }
    ts.tv_sec = (time_t)(ms / 1000u);
    ts.tv_nsec = (long)(ms % 1000u) * 1000000L;
    while (nanosleep(&ts, &rem) == -1 && errno == EINTR)
        ts = rem;
}

/* Refused, as for an unprivileged user: nothing is changed. */
int SetLocalTime(const void *lpSystemTime)
{
    (void)lpSystemTime;
    return 0;
}

/* ------------------------------------------------------------------ */
/* user32                                                             */
/* ------------------------------------------------------------------ */

static int ignore_x_error(Display *dpy, XErrorEvent *ev)
{
    (void)dpy;
    (void)ev;
    return 0;
}

/* Does window w carry the wanted title (and class, if one is asked for)? */
static int window_matches(Display *dpy, Window w, Atom net_wm_name, Atom utf8,
                          const char *cls, const char *title)
{
    int title_ok = (title == NULL);

    if (cls != NULL) {
        XClassHint hint;
        int class_ok = 0;
        hint.res_name = NULL;
        hint.res_class = NULL;
        if (XGetClassHint(dpy, w, &hint)) {
            class_ok = hint.res_class != NULL && strcmp(hint.res_class, cls) == 0;
            if (hint.res_name)
                XFree(hint.res_name);
            if (hint.res_class)
                XFree(hint.res_class);
        }
        if (!class_ok)
            return 0;
    }

    if (!title_ok) {
        char *name = NULL;
        if (XFetchName(dpy, w, &name) && name != NULL) {
            title_ok = strcmp(name, title) == 0;
            XFree(name);
        }
    }

    if (!title_ok && net_wm_name != None && utf8 != None) {
        Atom type = None;
        int format = 0;
        unsigned long n = 0, after = 0;
        unsigned char *data = NULL;
        if (XGetWindowProperty(dpy, w, net_wm_name, 0, 1024, False, utf8,
                               &type, &format, &n, &after, &data) == Success
            && data != NULL) {
            if (type == utf8 && format == 8)
                title_ok = strlen(title) == n && memcmp(data, title, n) == 0;
            XFree(data);
        }
    }
    return title_ok;
}

/* Searches top-level windows (and one level below each, for window
 * managers that reparent). lpClassName, when not NULL, is compared with
 * the WM_CLASS res_class; a NULL lpWindowName matches any title. */
int FindWindowA(const char *lpClassName, const char *lpWindowName)
{
    Display *dpy;
    int (*old_handler)(Display *, XErrorEvent *);
    Window root, parent, *tops = NULL;
    unsigned int ntops = 0, i, j;
    Atom net_wm_name, utf8;
    Window found = 0;

    dpy = XOpenDisplay(NULL);
    if (dpy == NULL)
        return 0;
    old_handler = XSetErrorHandler(ignore_x_error);

    net_wm_name = XInternAtom(dpy, "_NET_WM_NAME", True);
    utf8 = XInternAtom(dpy, "UTF8_STRING", True);

    if (XQueryTree(dpy, DefaultRootWindow(dpy), &root, &parent, &tops, &ntops)) {
        for (i = 0; i < ntops && !found; i++) {
            Window r2, p2, *kids = NULL;
            unsigned int nkids = 0;

            if (window_matches(dpy, tops[i], net_wm_name, utf8,
                               lpClassName, lpWindowName)) {
                found = tops[i];
                break;
            }
            if (XQueryTree(dpy, tops[i], &r2, &p2, &kids, &nkids)) {
                for (j = 0; j < nkids; j++) {
                    if (window_matches(dpy, kids[j], net_wm_name, utf8,
                                       lpClassName, lpWindowName)) {
                        found = kids[j];
                        break;
                    }
                }
                if (kids)
                    XFree(kids);
            }
        }
        if (tops)
            XFree(tops);
    }

    XSync(dpy, False);              /* deliver pending errors to our handler */
    XSetErrorHandler(old_handler);
    XCloseDisplay(dpy);
    return (int)found;
}

int LockWindowUpdate(int hwndLock)
{
    (void)hwndLock;
    return 1;
}

/* Declared by the program but unused; stand-ins only. */
int PostMessageA(int hwnd, int msg, int wParam, int lParam)
{
    (void)hwnd; (void)msg; (void)wParam; (void)lParam;
    return 0;
}

int ShowWindow(int hwnd, int nCmdShow)
{
    (void)hwnd; (void)nCmdShow;
    return 0;
}

/* Reads the default screen's current size and depth. */
static int current_mode(DWORD *w, DWORD *h, DWORD *bpp)
{
    Display *dpy = XOpenDisplay(NULL);
    int scr;

    if (dpy == NULL)
        return 0;
    scr = DefaultScreen(dpy);
    *w = (DWORD)DisplayWidth(dpy, scr);
    *h = (DWORD)DisplayHeight(dpy, scr);
    *bpp = (DWORD)DefaultDepth(dpy, scr);
    XCloseDisplay(dpy);
    return 1;
}

/* Only one mode is reported: the current one, as mode -1 or mode 0. */
int EnumDisplaySettingsA(int lpszDeviceName, int iModeNum, void *lpDevMode)
{
    DEVMODEA *dm = (DEVMODEA *)lpDevMode;
    DWORD w, h, bpp;

    (void)lpszDeviceName;
    if (dm == NULL || (iModeNum != -1 && iModeNum != 0))
        return 0;
    if (!current_mode(&w, &h, &bpp))
        return 0;

    if (DM_HAS(dm, dmFields))
        dm->dmFields = DM_BITSPERPEL | DM_PELSWIDTH | DM_PELSHEIGHT;
    if (DM_HAS(dm, dmBitsPerPel))
        dm->dmBitsPerPel = bpp;
    if (DM_HAS(dm, dmPelsWidth))
        dm->dmPelsWidth = w;
    if (DM_HAS(dm, dmPelsHeight))
        dm->dmPelsHeight = h;
    if (DM_HAS(dm, dmDisplayFrequency))
        dm->dmDisplayFrequency = 60;
    return 1;
}

/* Changes nothing: succeeds only when the request already is the current
 * mode. A requested field that lies beyond dmSize counts as a bad mode. */
int ChangeDisplaySettingsA(void *lpDevMode, int dwFlags)
{
    const DEVMODEA *dm = (const DEVMODEA *)lpDevMode;
    DWORD w, h, bpp, fields;

    (void)dwFlags;
    if (dm == NULL)
        return DISP_CHANGE_FAILED;
    if (!current_mode(&w, &h, &bpp))
        return DISP_CHANGE_FAILED;
    if (!DM_HAS(dm, dmFields))
        return DISP_CHANGE_BADMODE;

    fields = dm->dmFields;
    if ((fields & DM_PELSWIDTH) &&
        (!DM_HAS(dm, dmPelsWidth) || dm->dmPelsWidth != w))
        return DISP_CHANGE_BADMODE;
    if ((fields & DM_PELSHEIGHT) &&
        (!DM_HAS(dm, dmPelsHeight) || dm->dmPelsHeight != h))
        return DISP_CHANGE_BADMODE;
    if ((fields & DM_BITSPERPEL) &&
        (!DM_HAS(dm, dmBitsPerPel) || dm->dmBitsPerPel != bpp))
        return DISP_CHANGE_BADMODE;
    return DISP_CHANGE_SUCCESSFUL;
}
