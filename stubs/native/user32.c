/* Stand-in for Windows' user32.dll, loaded by Mono as libuser32.so: the functions the program calls.
 * Windows here are X11 windows, named by the forms' titles; X11 keeps no Windows class name, so
 * FindWindowA matches the title alone. */
#include <X11/Xlib.h>
#include <stdint.h>
#include <string.h>

#define WM_SYSCOMMAND 274
#define SC_CLOSE 61536

/* A module's string table, as the kernel32 stand-in's LoadLibraryA hands it out. */
struct string_entry { int id; const char *text; };

static Display *display(void)
{
    static Display *d;
    if (!d)
        d = XOpenDisplay(NULL);
    return d;
}

static int has_name(Display *d, Window w, const char *title)
{
    char *name = NULL;
    int same = XFetchName(d, w, &name) && name && strcmp(name, title) == 0;
    if (name)
        XFree(name);
    return same;
}

/* The top-level windows: the root's children, and theirs where a window manager frames them. */
static Window find(Display *d, Window w, const char *title, int depth)
{
    Window root, parent, *children, found = 0;
    unsigned int n, i;
    if (!XQueryTree(d, w, &root, &parent, &children, &n))
        return 0;
    for (i = 0; i < n && !found; i++) {
        if (has_name(d, children[i], title))
            found = children[i];
        else if (depth > 0)
            found = find(d, children[i], title, depth - 1);
    }
    if (children)
        XFree(children);
    return found;
}

intptr_t FindWindowA(const char *class_name, const char *title)
{
    Display *d = display();
    if (!d || !title)
        return 0;
    return (intptr_t)find(d, DefaultRootWindow(d), title, 1);
}

/* WM_SYSCOMMAND / SC_CLOSE: asks the window to close as its close box would. */
intptr_t SendMessageA(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam)
{
    Display *d = display();
    XEvent e;
    if (!d || msg != WM_SYSCOMMAND || wparam != SC_CLOSE)
        return 0;
    memset(&e, 0, sizeof e);
    e.xclient.type = ClientMessage;
    e.xclient.window = (Window)hwnd;
    e.xclient.message_type = XInternAtom(d, "WM_PROTOCOLS", False);
    e.xclient.format = 32;
    e.xclient.data.l[0] = XInternAtom(d, "WM_DELETE_WINDOW", False);
    e.xclient.data.l[1] = CurrentTime;
    XSendEvent(d, (Window)hwnd, False, NoEventMask, &e);
    XFlush(d);
    return 0;
}

/* Copies string id of the module into buffer, at most max - 1 characters and a NUL; returns the
 * count copied, 0 for an id or module it does not know. */
int LoadStringA(const struct string_entry *module, int id, char *buffer, int max)
{
    for (; module && module->text; module++) {
        if (module->id == id && max > 0) {
            int n = (int)strlen(module->text);
            if (n > max - 1)
                n = max - 1;
            memcpy(buffer, module->text, n);
            buffer[n] = 0;
            return n;
        }
    }
    return 0;
}
