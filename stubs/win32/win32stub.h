/*
 * win32stub.h - conventions shared by libwin32.so (stubs/win32/win32.c, a
 * stand-in for the parts of the Win32 API that 80SDICS.exe calls when it runs
 * under Mono on Linux) and the native helper programs (SocketMain, ...).
 *
 * The conventions:
 *
 * 1. Named file mapping = POSIX shared memory.
 *    The Win32 mapping name NAME lives in the shm object "/w32fm." + NAME, with
 *    every '/' in NAME replaced by '_' (so "M1(F1)FM" is "/w32fm.M1(F1)FM",
 *    i.e. /dev/shm/w32fm.M1(F1)FM).  w32_shm_name() builds it.  The creator
 *    (the helper) makes it with w32_create_mapping(); OpenFileMapping() in the
 *    library opens it (returns NULL when it does not exist) and MapViewOfFile()
 *    maps it read/write, MAP_SHARED, so both sides see the same bytes.  The
 *    creator removes it with w32_remove_mapping() when done.
 *
 * 2. Windows = X11 windows on $DISPLAY.  A window handle (HWND) is the X window
 *    id.  FindWindow(NULL, title) looks through the children of the root window
 *    (and their children) for a window whose WM_NAME, or _NET_WM_NAME
 *    (UTF8_STRING), is exactly title.  A helper that wants to be found and
 *    talked to calls w32_announce_window() on its window: it sets WM_NAME,
 *    _NET_WM_NAME, _NET_WM_PID (CARDINAL, the process id, used by
 *    GetWindowThreadProcessId) and WM_PROTOCOLS = WM_DELETE_WINDOW.
 *
 * 3. WM_COPYDATA (SendMessage(hwnd, 0x4A, wParam, COPYDATASTRUCT*)):
 *    the sender appends the cbData bytes of lpData (a trailing NUL dropped; the
 *    text may be several CR LF terminated lines) to the property
 *    "WIN32_COPYDATA" (type STRING, format 8, PropModeAppend) of the target
 *    window, then waits (up to W32_COPYDATA_WAIT_MS) until the property no
 *    longer exists.  The owner of the window selects PropertyChangeMask on it
 *    and, on a PropertyNotify for that atom with state PropertyNewValue
 *    (w32_is_copydata_event()), takes the bytes by reading the property with
 *    delete=True (w32_take_copydata()).  Several messages that arrive before
 *    the owner reads come out concatenated, so the receiver must split the
 *    text into lines itself.  SendMessage returns 1 when the data was taken,
 *    0 otherwise (no such window, or not taken in time).
 *
 * 4. WM_CLOSE (SendMessageTimeout(hwnd, 0x10, ...), also SendMessage):
 *    a ClientMessage of type WM_PROTOCOLS, format 32, data.l[0] =
 *    WM_DELETE_WINDOW, data.l[1] = CurrentTime, sent to the window.  A helper
 *    recognises it with w32_is_close_event() and should exit (destroying its
 *    window); the sender waits until the window is gone.
 *
 * Everything here is static inline so that a helper needs only this header
 * (link with -lX11; shm_open is in libc on current glibc, else add -lrt).
 */
#ifndef WIN32STUB_H
#define WIN32STUB_H

#include <X11/Xlib.h>
#include <X11/Xatom.h>
#include <fcntl.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <sys/stat.h>
#include <unistd.h>

/* Window messages used by the program. */
#define W32_WM_CLOSE    0x10
#define W32_WM_COPYDATA 0x4A

/* Atom names of the conventions above. */
#define W32_ATOM_COPYDATA         "WIN32_COPYDATA"   /* WM_COPYDATA bytes      */
#define W32_ATOM_NET_WM_NAME      "_NET_WM_NAME"     /* title, UTF8_STRING     */
#define W32_ATOM_UTF8_STRING      "UTF8_STRING"
#define W32_ATOM_NET_WM_PID       "_NET_WM_PID"      /* owner pid, CARDINAL    */
#define W32_ATOM_WM_PROTOCOLS     "WM_PROTOCOLS"
#define W32_ATOM_WM_DELETE_WINDOW "WM_DELETE_WINDOW"

/* How long SendMessage(WM_COPYDATA) waits for the owner to take the data. */
#define W32_COPYDATA_WAIT_MS 2000

/* The COPYDATASTRUCT as the program marshals it (Integer, Integer, String):
 * lpData is at offset 8 on both 32- and 64-bit. */
typedef struct {
    int   dwData;
    int   cbData;
    char *lpData;
} W32_COPYDATASTRUCT;

#define W32_SHM_PREFIX "/w32fm."

/* Shared memory name for the Win32 mapping name: "/w32fm." + name, '/' -> '_'.
 * Writes at most outsz bytes (always NUL-terminated). */
static inline void w32_shm_name(const char *name, char *out, size_t outsz)
{
    size_t n = 0;
    const char *p;
    if (outsz == 0)
        return;
    for (p = W32_SHM_PREFIX; *p && n + 1 < outsz; p++)
        out[n++] = *p;
    for (p = name ? name : ""; *p && n + 1 < outsz; p++)
        out[n++] = (*p == '/') ? '_' : *p;
    out[n] = '\0';
}

/* Creates (or opens and resizes) the mapping NAME of SIZE bytes and maps it
 * read/write.  Returns the address, or NULL on failure.  A new mapping is
 * zero-filled.  Unmap with munmap(addr, size). */
static inline void *w32_create_mapping(const char *name, size_t size)
{
    char shm[512];
    int fd;
    void *p;
    w32_shm_name(name, shm, sizeof shm);
    fd = shm_open(shm, O_RDWR | O_CREAT, 0666);
    if (fd < 0)
        return NULL;
    fchmod(fd, 0666); /* not limited by the umask */
    if (ftruncate(fd, (off_t)size) != 0) {
        close(fd);
        return NULL;
    }
    p = mmap(NULL, size, PROT_READ | PROT_WRITE, MAP_SHARED, fd, 0);
    close(fd);
    return p == MAP_FAILED ? NULL : p;
}

/* Removes the mapping NAME (views still mapped stay valid). 0 on success. */
static inline int w32_remove_mapping(const char *name)
{
    char shm[512];
    w32_shm_name(name, shm, sizeof shm);
    return shm_unlink(shm);
}

/* Makes window W findable by FindWindow(title) and tells its pid:
 * sets WM_NAME, _NET_WM_NAME, _NET_WM_PID and WM_PROTOCOLS(WM_DELETE_WINDOW).
 * The caller still selects its own input, which must include
 * PropertyChangeMask to receive WM_COPYDATA. */
static inline void w32_announce_window(Display *d, Window w, const char *title)
{
    Atom del = XInternAtom(d, W32_ATOM_WM_DELETE_WINDOW, False);
    unsigned long pid = (unsigned long)getpid();
    XStoreName(d, w, title);
    XChangeProperty(d, w, XInternAtom(d, W32_ATOM_NET_WM_NAME, False),
                    XInternAtom(d, W32_ATOM_UTF8_STRING, False), 8,
                    PropModeReplace, (const unsigned char *)title,
                    (int)strlen(title));
    XChangeProperty(d, w, XInternAtom(d, W32_ATOM_NET_WM_PID, False),
                    XA_CARDINAL, 32, PropModeReplace,
                    (const unsigned char *)&pid, 1);
    XSetWMProtocols(d, w, &del, 1);
    XFlush(d);
}

/* True when EV announces new WM_COPYDATA bytes on a window. */
static inline int w32_is_copydata_event(Display *d, const XEvent *ev)
{
    return ev->type == PropertyNotify &&
           ev->xproperty.state == PropertyNewValue &&
           ev->xproperty.atom == XInternAtom(d, W32_ATOM_COPYDATA, False);
}

/* Takes (reads and deletes) the pending WM_COPYDATA bytes of window W.
 * Returns a malloc'd, NUL-terminated buffer (free() it) and stores the byte
 * count in *len (if len is not NULL); NULL when there is nothing pending. */
static inline char *w32_take_copydata(Display *d, Window w, unsigned long *len)
{
    Atom type;
    int format;
    unsigned long n = 0, after = 0;
    unsigned char *data = NULL;
    char *out = NULL;
    if (len)
        *len = 0;
    if (XGetWindowProperty(d, w, XInternAtom(d, W32_ATOM_COPYDATA, False), 0,
                           0x1000000L, True, AnyPropertyType, &type, &format,
                           &n, &after, &data) != Success)
        return NULL;
    if (type != None && format == 8) {
        out = (char *)malloc(n + 1);
        if (out) {
            memcpy(out, data, n);
            out[n] = '\0';
            if (len)
                *len = n;
        }
    }
    if (data)
        XFree(data);
    return out;
}

/* True when EV is the WM_CLOSE request (WM_PROTOCOLS / WM_DELETE_WINDOW). */
static inline int w32_is_close_event(Display *d, const XEvent *ev)
{
    return ev->type == ClientMessage &&
           ev->xclient.message_type ==
               XInternAtom(d, W32_ATOM_WM_PROTOCOLS, False) &&
           (Atom)ev->xclient.data.l[0] ==
               XInternAtom(d, W32_ATOM_WM_DELETE_WINDOW, False);
}

#endif /* WIN32STUB_H */
