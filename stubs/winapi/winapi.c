/*
 * Stand-in for the Windows DLL functions that the suite calls (user32, shell32, kernel32,
 * PowrProf). Windows is the host the programs were written for; under Mono each program's
 * .exe.config maps those DLL names here with <dllmap>. Where Linux can do what a call asks, it
 * does it for real under X11 (focus window, its _NET_WM_PID, key state); the rest answer as
 * Windows does.
 */
#include <stdint.h>
#include <string.h>
#include <X11/Xlib.h>
#include <X11/Xatom.h>
#include <X11/keysym.h>

static Display *display(void)
{
    static Display *d;
    if (!d) d = XOpenDisplay(NULL);
    return d;
}

/* user32: the window that has the input focus. */
int GetForegroundWindow(void)
{
    Display *d = display();
    Window focus = 0;
    int revert;
    if (!d) return 0;
    XGetInputFocus(d, &focus, &revert);
    return focus > 1 ? (int)focus : 0;
}

/* user32: the process id that the window (or the nearest ancestor that declares one) gives in _NET_WM_PID. */
int GetWindowThreadProcessId(intptr_t hwnd, int *pid)
{
    Display *d = display();
    Window w = (Window)hwnd;
    Atom pidAtom;
    if (pid) *pid = 0;
    if (!d || !w) return 0;
    pidAtom = XInternAtom(d, "_NET_WM_PID", True);
    while (w && pidAtom != None) {
        Atom type;
        int format;
        unsigned long count, after;
        unsigned char *data = NULL;
        Window root, parent, *children = NULL;
        unsigned int nchildren;
        if (XGetWindowProperty(d, w, pidAtom, 0, 1, False, XA_CARDINAL, &type, &format, &count, &after, &data) == Success && data) {
            if (count == 1 && pid) *pid = (int)*(unsigned long *)data;
            XFree(data);
            if (pid && *pid) return 1;
        }
        if (!XQueryTree(d, w, &root, &parent, &children, &nchildren)) break;
        if (children) XFree(children);
        w = parent == root ? 0 : parent;
    }
    return 0;
}

static KeySym keysym_for(int vk)
{
    if (vk >= 'A' && vk <= 'Z') return XK_a + (vk - 'A');
    if (vk >= '0' && vk <= '9') return XK_0 + (vk - '0');
    switch (vk) {
    case 0x10: return XK_Shift_L;
    case 0x11: return XK_Control_L;
    case 0x12: return XK_Alt_L;
    default: return NoSymbol;
    }
}

static int key_down(Display *d, const char keys[32], KeySym sym)
{
    KeyCode code = XKeysymToKeycode(d, sym);
    return code && (keys[code / 8] & (1 << (code % 8)));
}

/* user32: whether the key is down now (high bit set), read with XQueryKeymap. */
int GetAsyncKeyState(int vk)
{
    Display *d = display();
    char keys[32];
    KeySym sym = keysym_for(vk);
    int down;
    if (!d || sym == NoSymbol) return 0;
    XQueryKeymap(d, keys);
    down = key_down(d, keys, sym);
    if (sym == XK_Shift_L) down = down || key_down(d, keys, XK_Shift_R);
    if (sym == XK_Control_L) down = down || key_down(d, keys, XK_Control_R);
    if (sym == XK_Alt_L) down = down || key_down(d, keys, XK_Alt_R);
    return down ? (int)(int16_t)0x8000 : 0;
}

/* user32 */
int SendMessageA(intptr_t hwnd, int msg, int wparam, intptr_t lparam) { return 0; }
int DestroyIcon(intptr_t icon) { return 1; }

/* shell32: no system image list here; the record's icon index stays 0. */
intptr_t SHGetFileInfoA(const char *path, int attributes, void *info, int size, int flags) { return 0; }
void SHChangeNotify(unsigned int event, unsigned int flags, intptr_t item1, intptr_t item2) { }

/* kernel32 */
int SetProcessWorkingSetSize(intptr_t process, intptr_t minimum, intptr_t maximum) { return 1; }
int TerminateProcess(intptr_t process, unsigned int code) { return 0; }

/* PowrProf: ERROR_SUCCESS */
long long PowerSetActiveScheme(intptr_t root, const void *scheme) { return 0; }
