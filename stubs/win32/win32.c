/*
 * win32.c - libwin32.so, a stand-in for the Win32 API (kernel32.dll and
 * user32.dll) for 80SDICS.exe running under Mono on Linux.  The program's
 * App.config maps both DLLs to this library with <dllmap>.
 *
 * It implements only what the program calls:
 *   INI files:    GetPrivateProfileStringA, WritePrivateProfileStringA,
 *                 GetPrivateProfileInt(A)
 *   File mapping: OpenFileMapping(A), MapViewOfFile, UnmapViewOfFile,
 *                 CloseHandle, CopyMemory, RtlMoveMemory
 *                 (POSIX shared memory, see win32stub.h)
 *   Processes:    OpenProcess, TerminateProcess
 *   Windows:      FindWindow(A), SetForegroundWindow, SendMessage(A),
 *                 SendMessageTimeout(A), GetWindowThreadProcessId
 *                 (X11 windows of $DISPLAY, see win32stub.h)
 *
 * Strings arrive as char* in the ANSI marshalling of Mono, i.e. UTF-8.
 */
#include "win32stub.h"

#include <ctype.h>
#include <errno.h>
#include <pthread.h>
#include <signal.h>
#include <stdint.h>
#include <sys/types.h>
#include <sys/wait.h>
#include <time.h>

#define EXPORT __attribute__((visibility("default")))

/* ------------------------------------------------------------------ */
/* Handles: every handle we give out is one of these, kept in a list so that
 * CloseHandle can tell ours from anything else. */

enum { H_MAPPING = 1, H_PROCESS = 2 };

typedef struct handle {
    int kind;
    int fd;        /* H_MAPPING: the shm file descriptor */
    int writable;  /* H_MAPPING: fd opened O_RDWR */
    pid_t pid;     /* H_PROCESS */
    struct handle *next;
} handle;

/* A mapped view: address and length, for UnmapViewOfFile. */
typedef struct view {
    void *addr;
    size_t len;
    struct view *next;
} view;

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static handle *handles;
static view *views;

static handle *new_handle(int kind)
{
    handle *h = calloc(1, sizeof *h);
    if (!h)
        return NULL;
    h->kind = kind;
    h->fd = -1;
    pthread_mutex_lock(&lock);
    h->next = handles;
    handles = h;
    pthread_mutex_unlock(&lock);
    return h;
}

/* Finds H in the list (and unlinks it when UNLINK); NULL if it is not ours. */
static handle *find_handle(void *h, int unlink)
{
    handle **pp, *found = NULL;
    pthread_mutex_lock(&lock);
    for (pp = &handles; *pp; pp = &(*pp)->next) {
        if (*pp == h) {
            found = *pp;
            if (unlink)
                *pp = found->next;
            break;
        }
    }
    pthread_mutex_unlock(&lock);
    return found;
}

static void sleep_ms(long ms)
{
    struct timespec ts = { ms / 1000, (ms % 1000) * 1000000L };
    while (nanosleep(&ts, &ts) == -1 && errno == EINTR)
        ;
}

/* ------------------------------------------------------------------ */
/* INI files */

typedef struct {
    char **lines; /* without their line ending */
    int n, cap;
    int crlf;     /* the file uses CR LF line endings */
} ini;

static void ini_free(ini *f)
{
    int i;
    for (i = 0; i < f->n; i++)
        free(f->lines[i]);
    free(f->lines);
    f->lines = NULL;
    f->n = f->cap = 0;
}

static int ini_insert(ini *f, int at, const char *text)
{
    char *s = strdup(text);
    if (!s)
        return -1;
    if (f->n == f->cap) {
        int cap = f->cap ? f->cap * 2 : 32;
        char **l = realloc(f->lines, cap * sizeof *l);
        if (!l) {
            free(s);
            return -1;
        }
        f->lines = l;
        f->cap = cap;
    }
    memmove(f->lines + at + 1, f->lines + at, (f->n - at) * sizeof *f->lines);
    f->lines[at] = s;
    f->n++;
    return 0;
}

static void ini_delete(ini *f, int at, int count)
{
    int i;
    for (i = at; i < at + count; i++)
        free(f->lines[i]);
    memmove(f->lines + at, f->lines + at + count,
            (f->n - at - count) * sizeof *f->lines);
    f->n -= count;
}

/* "\" -> "/", since the program joins paths with backslashes. */
static char *unix_path(const char *path)
{
    char *p, *s = strdup(path);
    if (s)
        for (p = s; *p; p++)
            if (*p == '\\')
                *p = '/';
    return s;
}

/* Reads the file into F.  Returns 0, or -1 when it cannot be read (F is then
 * empty; errno tells why). */
static int ini_load(ini *f, const char *path)
{
    FILE *fp;
    char *line = NULL;
    size_t cap = 0;
    ssize_t len;
    memset(f, 0, sizeof *f);
    fp = fopen(path, "rb");
    if (!fp)
        return -1;
    while ((len = getline(&line, &cap, fp)) >= 0) {
        if (len > 0 && line[len - 1] == '\n') {
            line[--len] = '\0';
            if (len > 0 && line[len - 1] == '\r') {
                line[--len] = '\0';
                if (f->n == 0)
                    f->crlf = 1;
            }
        }
        /* A file the program wrote in Encoding.Default starts with a UTF-8
         * byte order mark under Mono. */
        if (f->n == 0 && strncmp(line, "\xEF\xBB\xBF", 3) == 0)
            memmove(line, line + 3, strlen(line + 3) + 1);
        if (ini_insert(f, f->n, line) != 0)
            break;
    }
    free(line);
    fclose(fp);
    return 0;
}

/* Writes F to PATH through a temporary file in the same folder, so a reader
 * never sees a half-written file.  Returns 1 on success, 0 on failure. */
static int ini_save(const ini *f, const char *path)
{
    size_t n = strlen(path);
    char *tmp = malloc(n + 32);
    FILE *fp;
    struct stat st;
    int i, ok, fd;
    if (!tmp)
        return 0;
    snprintf(tmp, n + 32, "%s.tmpXXXXXX", path);
    fd = mkstemp(tmp);
    if (fd < 0) {
        free(tmp);
        return 0;
    }
    /* Keep the permissions of an existing file, else rw for all less umask. */
    if (stat(path, &st) == 0) {
        fchmod(fd, st.st_mode & 07777);
    } else {
        mode_t um = umask(0);
        umask(um);
        fchmod(fd, 0666 & ~um);
    }
    fp = fdopen(fd, "wb");
    if (!fp) {
        close(fd);
        unlink(tmp);
        free(tmp);
        return 0;
    }
    for (i = 0; i < f->n; i++)
        fprintf(fp, "%s%s", f->lines[i], f->crlf ? "\r\n" : "\n");
    ok = (fflush(fp) == 0);
    ok = (fclose(fp) == 0) && ok;
    ok = ok && rename(tmp, path) == 0;
    if (!ok)
        unlink(tmp);
    free(tmp);
    return ok;
}

/* Trims spaces and tabs at both ends of [*b, *e). */
static void trim(const char **b, const char **e)
{
    while (*b < *e && (**b == ' ' || **b == '\t'))
        (*b)++;
    while (*e > *b && ((*e)[-1] == ' ' || (*e)[-1] == '\t'))
        (*e)--;
}

static int same_name(const char *b, const char *e, const char *name)
{
    size_t n = strlen(name);
    const char *nb = name, *ne = name + n;
    trim(&nb, &ne);
    return (size_t)(e - b) == (size_t)(ne - nb) && strncasecmp(b, nb, e - b) == 0;
}

/* If LINE is a section header "[name]", returns 1 and sets the name span. */
static int is_section(const char *line, const char **b, const char **e)
{
    const char *p = line, *q;
    while (*p == ' ' || *p == '\t')
        p++;
    if (*p != '[')
        return 0;
    p++;
    q = strchr(p, ']');
    if (!q)
        q = p + strlen(p);
    *b = p;
    *e = q;
    trim(b, e);
    return 1;
}

/* If LINE is "key=value", returns 1 and sets the key and value spans. */
static int is_key(const char *line, const char **kb, const char **ke,
                  const char **vb, const char **ve)
{
    const char *eq = strchr(line, '=');
    if (!eq)
        return 0;
    *kb = line;
    *ke = eq;
    trim(kb, ke);
    *vb = eq + 1;
    *ve = eq + 1 + strlen(eq + 1);
    trim(vb, ve);
    return 1;
}

/* Index of the header of SECTION, or -1. */
static int find_section(const ini *f, const char *section)
{
    int i;
    const char *b, *e;
    for (i = 0; i < f->n; i++)
        if (is_section(f->lines[i], &b, &e) && same_name(b, e, section))
            return i;
    return -1;
}

/* Index just past the last line of the section whose header is at S. */
static int section_end(const ini *f, int s)
{
    int i;
    const char *b, *e;
    for (i = s + 1; i < f->n; i++)
        if (is_section(f->lines[i], &b, &e))
            break;
    return i;
}

/* Index of KEY inside the section at S, or -1; sets the value span. */
static int find_key(const ini *f, int s, const char *key, const char **vb,
                    const char **ve)
{
    int i, end = section_end(f, s);
    const char *kb, *ke;
    for (i = s + 1; i < end; i++)
        if (is_key(f->lines[i], &kb, &ke, vb, ve) && same_name(kb, ke, key))
            return i;
    return -1;
}

/* Copies at most size-1 bytes of [b, e) plus a NUL, not splitting a UTF-8
 * character; returns the count. */
static int copy_out(char *buf, int size, const char *b, const char *e)
{
    int n = (int)(e - b);
    if (n > size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)b[n] & 0xC0) == 0x80)
            n--;
    }
    memcpy(buf, b, n);
    buf[n] = '\0';
    return n;
}

/*
 * VB "Declare ... ByVal s As String" is marshalled by Mono as VBByRefStr: a
 * UTF-8 copy goes in, and after the call Mono rebuilds the caller's string
 * from the first N bytes of that copy, N being the string's length in UTF-16
 * units.  For non-ASCII text those N bytes may end inside a UTF-8 sequence,
 * and Mono then throws ArgumentException ("Partial byte sequence").  So the
 * two Declare'd functions, once done with their string arguments, zero the
 * bytes from the last whole character up to N.  The caller's copy of such an
 * input string comes back cut short (the program never reads it again).
 */
static void vb_byref_fixup(const char *cs)
{
    char *s = (char *)cs;
    size_t len, i, units = 0, cut;
    if (!s)
        return;
    len = strlen(s);
    for (i = 0; i < len;) {
        unsigned char c = (unsigned char)s[i];
        int n = c < 0xC0 ? 1 : c < 0xE0 ? 2 : c < 0xF0 ? 3 : 4;
        units += n == 4 ? 2 : 1;
        i += n;
    }
    if (units >= len)
        return; /* plain ASCII */
    cut = units;
    while (cut > 0 && ((unsigned char)s[cut] & 0xC0) == 0x80)
        cut--;
    memset(s + cut, 0, units - cut);
}

static int get_string(const char *section, const char *key, const char *def,
                      char *buf, int size, const char *file)
{
    ini f;
    char *path;
    int s, k, n;
    const char *vb, *ve;
    if (!buf || size <= 0)
        return 0;
    if (!def)
        def = "";
    if (!section || !key || !file || !(path = unix_path(file)))
        return copy_out(buf, size, def, def + strlen(def));
    ini_load(&f, path);
    free(path);
    s = find_section(&f, section);
    k = s >= 0 ? find_key(&f, s, key, &vb, &ve) : -1;
    if (k >= 0)
        n = copy_out(buf, size, vb, ve);
    else
        n = copy_out(buf, size, def, def + strlen(def));
    ini_free(&f);
    return n;
}

EXPORT int GetPrivateProfileStringA(const char *section, const char *key,
                                    const char *def, char *buf, int size,
                                    const char *file)
{
    int n = get_string(section, key, def, buf, size, file);
    vb_byref_fixup(section);
    vb_byref_fixup(key);
    vb_byref_fixup(def);
    vb_byref_fixup(file);
    return n;
}

EXPORT int GetPrivateProfileIntA(const char *section, const char *key,
                                 int def, const char *file)
{
    char buf[64], *p;
    long long v = 0;
    int neg = 0;
    if (get_string(section, key, "", buf, sizeof buf, file) == 0)
        return def;
    p = buf;
    if (*p == '-' || *p == '+')
        neg = (*p++ == '-');
    if (!isdigit((unsigned char)*p))
        return def;
    while (isdigit((unsigned char)*p) && v < 0x100000000LL)
        v = v * 10 + (*p++ - '0');
    return (int)(neg ? -v : v);
}

EXPORT int GetPrivateProfileInt(const char *section, const char *key, int def,
                                const char *file)
{
    return GetPrivateProfileIntA(section, key, def, file);
}

static int write_string(const char *section, const char *key,
                        const char *value, const char *file)
{
    ini f;
    char *path, *line;
    int s, k, ok = 1, changed = 1;
    const char *vb, *ve;
    if (!section || !file || !(path = unix_path(file)))
        return 0;
    if (ini_load(&f, path) != 0 && errno != ENOENT) {
        free(path);
        return 0;
    }
    s = find_section(&f, section);
    if (!key) {                         /* delete the whole section */
        if (s >= 0)
            ini_delete(&f, s, section_end(&f, s) - s);
        else
            changed = 0;
    } else if (!value) {                /* delete the key */
        k = s >= 0 ? find_key(&f, s, key, &vb, &ve) : -1;
        if (k >= 0)
            ini_delete(&f, k, 1);
        else
            changed = 0;
    } else {                            /* set key=value */
        const char *kb = key, *ke = key + strlen(key);
        const char *b = value, *e = value + strlen(value);
        trim(&kb, &ke);
        trim(&b, &e);
        line = malloc((ke - kb) + (e - b) + 2);
        if (!line) {
            ini_free(&f);
            free(path);
            return 0;
        }
        sprintf(line, "%.*s=%.*s", (int)(ke - kb), kb, (int)(e - b), b);
        if (s < 0) {                    /* new section at the end */
            char *head = malloc(strlen(section) + 3);
            ok = head != NULL;
            if (ok)
                sprintf(head, "[%s]", section);
            ok = ok && ini_insert(&f, f.n, head) == 0;
            ok = ok && ini_insert(&f, f.n, line) == 0;
            free(head);
        } else if ((k = find_key(&f, s, key, &vb, &ve)) >= 0) {
            /* keep the key as it is written in the file */
            const char *ob = f.lines[k], *oe = strchr(ob, '=');
            trim(&ob, &oe);
            sprintf(line, "%.*s=%.*s", (int)(oe - ob), ob, (int)(e - b), b);
            free(f.lines[k]);
            f.lines[k] = line;
            line = NULL;
        } else {
            /* after the last non-blank line of the section */
            int at = section_end(&f, s);
            while (at > s + 1 && f.lines[at - 1][strspn(f.lines[at - 1], " \t")] == '\0')
                at--;
            ok = ini_insert(&f, at, line) == 0;
        }
        free(line);
    }
    if (ok && changed)
        ok = ini_save(&f, path);
    ini_free(&f);
    free(path);
    return ok;
}

EXPORT int WritePrivateProfileStringA(const char *section, const char *key,
                                      const char *value, const char *file)
{
    int ok = write_string(section, key, value, file);
    vb_byref_fixup(section);
    vb_byref_fixup(key);
    vb_byref_fixup(value);
    vb_byref_fixup(file);
    return ok;
}

/* ------------------------------------------------------------------ */
/* File mapping */

static void *open_mapping(const char *name)
{
    char shm[512];
    int fd, writable = 1;
    handle *h;
    if (!name)
        return NULL;
    w32_shm_name(name, shm, sizeof shm);
    fd = shm_open(shm, O_RDWR, 0);
    if (fd < 0 && errno == EACCES) {
        fd = shm_open(shm, O_RDONLY, 0);
        writable = 0;
    }
    if (fd < 0)
        return NULL;
    h = new_handle(H_MAPPING);
    if (!h) {
        close(fd);
        return NULL;
    }
    h->fd = fd;
    h->writable = writable;
    return h;
}

EXPORT void *OpenFileMapping(int access, int inherit, const char *name)
{
    (void)access;
    (void)inherit;
    return open_mapping(name);
}

EXPORT void *MapViewOfFile(void *hmap, int access, unsigned int offHigh,
                           unsigned int offLow, size_t bytes)
{
    handle *h = find_handle(hmap, 0);
    off_t off = (off_t)(((uint64_t)offHigh << 32) | offLow);
    struct stat st;
    void *p;
    view *v;
    (void)access; /* always read/write when the object allows it */
    if (!h || h->kind != H_MAPPING)
        return NULL;
    if (bytes == 0) {
        if (fstat(h->fd, &st) != 0 || st.st_size <= off)
            return NULL;
        bytes = (size_t)(st.st_size - off);
    }
    p = mmap(NULL, bytes, PROT_READ | (h->writable ? PROT_WRITE : 0),
             MAP_SHARED, h->fd, off);
    if (p == MAP_FAILED)
        return NULL;
    v = malloc(sizeof *v);
    if (!v) {
        munmap(p, bytes);
        return NULL;
    }
    v->addr = p;
    v->len = bytes;
    pthread_mutex_lock(&lock);
    v->next = views;
    views = v;
    pthread_mutex_unlock(&lock);
    return p;
}

EXPORT int UnmapViewOfFile(void *addr)
{
    view **pp, *v = NULL;
    pthread_mutex_lock(&lock);
    for (pp = &views; *pp; pp = &(*pp)->next)
        if ((*pp)->addr == addr) {
            v = *pp;
            *pp = v->next;
            break;
        }
    pthread_mutex_unlock(&lock);
    if (!v)
        return 0;
    munmap(v->addr, v->len);
    free(v);
    return 1;
}

EXPORT int CloseHandle(void *hobj)
{
    handle *h = find_handle(hobj, 1);
    if (!h)
        return 0;
    if (h->fd >= 0)
        close(h->fd);
    free(h);
    return 1;
}

EXPORT void CopyMemory(void *dst, const void *src, long long len)
{
    if (dst && src && len > 0)
        memmove(dst, src, (size_t)len);
}

EXPORT void RtlMoveMemory(void *dst, const void *src, long long len)
{
    CopyMemory(dst, src, len);
}

/* ------------------------------------------------------------------ */
/* Processes */

EXPORT void *OpenProcess(int access, int inherit, int pid)
{
    handle *h;
    (void)access;
    (void)inherit;
    if (pid <= 0 || kill(pid, 0) != 0)
        return NULL;
    h = new_handle(H_PROCESS);
    if (h)
        h->pid = pid;
    return h;
}

EXPORT int TerminateProcess(void *hproc, int code)
{
    handle *h = find_handle(hproc, 0);
    int i;
    (void)code;
    if (!h || h->kind != H_PROCESS)
        return 0;
    if (kill(h->pid, SIGKILL) != 0)
        return 0;
    /* Reap it if it is our child (waitpid fails at once with ECHILD if not;
     * Mono may also reap its own children first, which is fine). */
    for (i = 0; i < 20; i++) {
        pid_t r = waitpid(h->pid, NULL, WNOHANG);
        if (r != 0)
            break;
        sleep_ms(5);
    }
    return 1;
}

/* ------------------------------------------------------------------ */
/* Windows: our own X connection, used only under xlock. */

static pthread_mutex_t xlock = PTHREAD_MUTEX_INITIALIZER;
static Display *dpy;
static int (*prev_handler)(Display *, XErrorEvent *);
static int x_error;

/* While we are inside a call, errors on our connection are only noted;
 * errors on any other connection (Mono's) go to the handler it had. */
static int quiet_handler(Display *d, XErrorEvent *ev)
{
    if (d == dpy) {
        x_error = ev->error_code;
        return 0;
    }
    return prev_handler ? prev_handler(d, ev) : 0;
}

/* Locks, opens the display if needed and installs the quiet handler.
 * Returns the display, or NULL (unlocked) when there is none. */
static Display *x_begin(void)
{
    pthread_mutex_lock(&xlock);
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    if (!dpy) {
        pthread_mutex_unlock(&xlock);
        return NULL;
    }
    x_error = 0;
    prev_handler = XSetErrorHandler(quiet_handler);
    return dpy;
}

static void x_end(void)
{
    XSync(dpy, False); /* collect errors of our requests before restoring */
    XSetErrorHandler(prev_handler);
    prev_handler = NULL;
    pthread_mutex_unlock(&xlock);
}

static Atom atom(const char *name)
{
    return XInternAtom(dpy, name, False);
}

static int window_exists(Window w)
{
    XWindowAttributes wa;
    x_error = 0;
    return XGetWindowAttributes(dpy, w, &wa) != 0 && !x_error;
}

/* Does W carry TITLE in WM_NAME or _NET_WM_NAME? */
static int has_title(Window w, const char *title)
{
    Atom props[2], type;
    int i, format, match = 0;
    unsigned long n, after;
    unsigned char *data;
    props[0] = XA_WM_NAME;
    props[1] = atom(W32_ATOM_NET_WM_NAME);
    for (i = 0; i < 2 && !match; i++) {
        data = NULL;
        x_error = 0;
        if (XGetWindowProperty(dpy, w, props[i], 0, 0x10000, False,
                               AnyPropertyType, &type, &format, &n, &after,
                               &data) == Success && !x_error && data &&
            format == 8)
            match = n == strlen(title) && memcmp(data, title, n) == 0;
        if (data)
            XFree(data);
    }
    return match;
}

/* Looks for TITLE among the children of W, topmost first, and DEPTH more
 * levels below them. */
static Window search(Window w, const char *title, int depth)
{
    Window root, parent, *kids = NULL, found = 0;
    unsigned int n = 0, i;
    x_error = 0;
    if (!XQueryTree(dpy, w, &root, &parent, &kids, &n) || x_error)
        return 0;
    for (i = n; i-- > 0 && !found;)
        if (has_title(kids[i], title))
            found = kids[i];
    for (i = n; depth > 0 && i-- > 0 && !found;)
        found = search(kids[i], title, depth - 1);
    if (kids)
        XFree(kids);
    return found;
}

static void *find_window(const char *title)
{
    Display *d;
    Window w;
    if (!title)
        return NULL;
    if (!(d = x_begin()))
        return NULL;
    w = search(DefaultRootWindow(d), title, 1);
    x_end();
    return (void *)(uintptr_t)w;
}

EXPORT void *FindWindow(const char *cls, const char *title)
{
    (void)cls;
    return find_window(title);
}

EXPORT int SetForegroundWindow(void *hwnd)
{
    Window w = (Window)(uintptr_t)hwnd;
    Display *d;
    XEvent ev;
    if (!w || !(d = x_begin()))
        return 0;
    XRaiseWindow(d, w);
    XSetInputFocus(d, w, RevertToParent, CurrentTime);
    /* and ask a window manager, if one runs, to activate it */
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = w;
    ev.xclient.message_type = atom("_NET_ACTIVE_WINDOW");
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = 2; /* source: pager, i.e. a direct user request */
    ev.xclient.data.l[1] = CurrentTime;
    XSendEvent(d, DefaultRootWindow(d), False,
               SubstructureRedirectMask | SubstructureNotifyMask, &ev);
    x_end();
    return 1;
}

/* WM_COPYDATA: see win32stub.h.  Returns 1 when the owner took the data. */
static int send_copydata(Window w, const W32_COPYDATASTRUCT *cds)
{
    Display *d;
    Atom prop, type;
    int format, i, taken = 0;
    unsigned long n, after, len;
    unsigned char *data;
    if (!cds || cds->cbData < 0 || (cds->cbData > 0 && !cds->lpData))
        return 0;
    len = cds->cbData > 0 ? strnlen(cds->lpData, cds->cbData) : 0;
    if (!(d = x_begin()))
        return 0;
    prop = atom(W32_ATOM_COPYDATA);
    if (!window_exists(w)) {
        x_end();
        return 0;
    }
    x_error = 0;
    XChangeProperty(d, w, prop, XA_STRING, 8, PropModeAppend,
                    (const unsigned char *)cds->lpData, (int)len);
    XSync(d, False);
    if (x_error) {
        x_end();
        return 0;
    }
    for (i = 0; i < W32_COPYDATA_WAIT_MS / 5; i++) {
        data = NULL;
        x_error = 0;
        if (XGetWindowProperty(d, w, prop, 0, 0, False, AnyPropertyType, &type,
                               &format, &n, &after, &data) != Success ||
            x_error) {
            break; /* the window is gone */
        }
        if (data)
            XFree(data);
        if (type == None) {
            taken = 1;
            break;
        }
        /* let other threads use the library while we wait */
        x_end();
        sleep_ms(5);
        x_begin();
    }
    x_end();
    return taken;
}

/* WM_CLOSE: WM_PROTOCOLS/WM_DELETE_WINDOW, then wait up to TIMEOUT ms for the
 * window to be destroyed.  Returns 1 when sent, 0 when there is no window. */
static int send_close(Window w, int timeout)
{
    Display *d;
    XEvent ev;
    int i;
    if (!(d = x_begin()))
        return 0;
    if (!window_exists(w)) {
        x_end();
        return 0;
    }
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = w;
    ev.xclient.message_type = atom(W32_ATOM_WM_PROTOCOLS);
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = (long)atom(W32_ATOM_WM_DELETE_WINDOW);
    ev.xclient.data.l[1] = CurrentTime;
    XSendEvent(d, w, False, NoEventMask, &ev);
    XSync(d, False);
    for (i = 0; i < timeout / 5 && window_exists(w); i++) {
        x_end();
        sleep_ms(5);
        x_begin();
    }
    x_end();
    return 1;
}

/* One function serves both overloads the program declares: lParam is a
 * COPYDATASTRUCT* for WM_COPYDATA and an int* otherwise. */
EXPORT int SendMessage(void *hwnd, int msg, intptr_t wparam, void *lparam)
{
    Window w = (Window)(uintptr_t)hwnd;
    (void)wparam;
    if (!w)
        return 0;
    if (msg == W32_WM_COPYDATA)
        return send_copydata(w, (const W32_COPYDATASTRUCT *)lparam);
    if (msg == W32_WM_CLOSE)
        send_close(w, W32_COPYDATA_WAIT_MS);
    return 0;
}

EXPORT int SendMessageTimeout(void *hwnd, int msg, intptr_t wparam,
                              void *lparam, int flags, int timeout,
                              intptr_t *result)
{
    Window w = (Window)(uintptr_t)hwnd;
    (void)wparam;
    (void)lparam;
    (void)flags;
    if (result)
        *result = 0;
    if (!w)
        return 0;
    if (msg == W32_WM_CLOSE)
        return send_close(w, timeout);
    return 0;
}

/* The _NET_WM_PID of the window (0 when it has none: Mono's WinForms windows
 * do not set it), also stored through PID. */
EXPORT int GetWindowThreadProcessId(void *hwnd, int *pid)
{
    Window w = (Window)(uintptr_t)hwnd;
    Display *d;
    Atom type;
    int format, result = 0;
    unsigned long n, after;
    unsigned char *data = NULL;
    if (w && (d = x_begin())) {
        x_error = 0;
        if (XGetWindowProperty(d, w, atom(W32_ATOM_NET_WM_PID), 0, 1, False,
                               XA_CARDINAL, &type, &format, &n, &after,
                               &data) == Success && !x_error && data &&
            type == XA_CARDINAL && format == 32 && n == 1)
            result = (int)*(unsigned long *)data; /* format 32 = long */
        if (data)
            XFree(data);
        x_end();
    }
    if (pid)
        *pid = result;
    return result;
}

/* The ANSI names of the same functions. */
EXPORT void *OpenFileMappingA(int, int, const char *) __attribute__((alias("OpenFileMapping")));
EXPORT void *FindWindowA(const char *, const char *) __attribute__((alias("FindWindow")));
EXPORT int SendMessageA(void *, int, intptr_t, void *) __attribute__((alias("SendMessage")));
EXPORT int SendMessageTimeoutA(void *, int, intptr_t, void *, int, int, intptr_t *)
    __attribute__((alias("SendMessageTimeout")));
