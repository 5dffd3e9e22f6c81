/*
 * Stand-in for the Windows functions that MzCPUAccelerator declares from user32.dll, kernel32.dll
 * and psapi.dll, which Linux does not have. Built three times, as libuser32.so, libkernel32.so and
 * libpsapi.so, the names under which Mono looks for those DLLs beside the program.
 * The signatures are the Declares' own: handles and ids are 32-bit integers. A process "handle" is
 * the process id itself, so nothing is left open between calls.
 */
#include <errno.h>
#include <malloc.h>
#include <signal.h>
#include <sys/resource.h>
#include <X11/Xatom.h>
#include <X11/Xlib.h>

static Display *display;

static int ignore_error(Display *d, XErrorEvent *e) { return 0; }

/* The X11 window that has the input focus on $DISPLAY; 0 when there is none or no display. */
int GetForegroundWindow(void)
{
    Window focus = None;
    int revert;
    if (!display && !(display = XOpenDisplay(NULL)))
        return 0;
    XGetInputFocus(display, &focus, &revert);
    return focus == PointerRoot ? 0 : (int) focus;
}

/* The pid from _NET_WM_PID of the window or of its nearest ancestor that has one; nonzero when found. */
int GetWindowThreadProcessId(int hwnd, int *pid)
{
    Window window = (Window) (unsigned int) hwnd, root, parent, *children;
    unsigned int count;
    Atom net_wm_pid, type;
    int format;
    unsigned long items, after;
    unsigned char *data;
    int (*previous)(Display *, XErrorEvent *);

    *pid = 0;
    if (!display || !window)
        return 0;
    /* The window may close at any time: its errors are not this program's. */
    previous = XSetErrorHandler(ignore_error);
    net_wm_pid = XInternAtom(display, "_NET_WM_PID", False);
    while (window && !*pid) {
        data = NULL;
        if (XGetWindowProperty(display, window, net_wm_pid, 0, 1, False, XA_CARDINAL, &type, &format,
                               &items, &after, &data) == Success && data && items == 1)
            *pid = (int) *(unsigned long *) data;
        if (data)
            XFree(data);
        if (!*pid) {
            children = NULL;
            if (!XQueryTree(display, window, &root, &parent, &children, &count))
                parent = None;
            if (children)
                XFree(children);
            window = parent == root ? None : parent;
        }
    }
    XSync(display, False);
    XSetErrorHandler(previous);
    return *pid;
}

/* A handle for an existing process; 0 for pid 0 (which setpriority would take for the caller) or none. */
int OpenProcess(int access, int inherit, int pid)
{
    return pid > 0 && (kill(pid, 0) == 0 || errno == EPERM) ? pid : 0;
}

int CloseHandle(int handle)
{
    return handle > 0;
}

/* The nice values that Mono's Process.PriorityClass sets and reads back as the same class. */
int SetPriorityClass(int handle, int priority_class)
{
    int nice;
    switch (priority_class) {
    case 64: nice = 19; break;      /* Idle */
    case 16384: nice = 10; break;   /* BelowNormal */
    case 32: nice = 0; break;       /* Normal */
    case 32768: nice = -5; break;   /* AboveNormal */
    case 128: nice = -11; break;    /* High */
    case 256: nice = -20; break;    /* RealTime */
    default: return 0;
    }
    return handle > 0 && setpriority(PRIO_PROCESS, handle, nice) == 0;
}

/* The program trims its own working set: its free heap goes back to the system. */
int EmptyWorkingSet(int handle)
{
    malloc_trim(0);
    return 1;
}

/* Mono's icon copies the bitmap behind the handle, and the handle arrives cut to 32 bits, so it
 * cannot be freed here; the call succeeds as Windows' does for a handle. */
int DestroyIcon(int icon)
{
    return icon != 0;
}

/* The program hands in its process handle, which names no loaded library: Windows refuses it. */
int FreeLibrary(int module)
{
    return 0;
}
