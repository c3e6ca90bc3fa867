/*
 * UFM-80TSCS.c - a plain stand-in for UFM-80TSCS.exe, the TS module's control
 * program, which the Module Manager of 80SDICS.exe starts as
 *     UFM-80TSCS.exe <IP> "<Module>" "<Frame>"
 * It only shows a window titled "UFM-80TSCS  [<IP>]  TS Changeover Switcher GUI"
 * (WM_NAME, _NET_WM_NAME and _NET_WM_PID set as win32stub.h describes, so the
 * program's FindWindow finds it) that draws its arguments as text, and exits
 * when asked to close (WM_PROTOCOLS / WM_DELETE_WINDOW, i.e. WM_CLOSE).
 */
#include "win32stub.h"

int main(int argc, char **argv)
{
    const char *ip = argc > 1 ? argv[1] : "";
    const char *module = argc > 2 ? argv[2] : "";
    const char *frame = argc > 3 ? argv[3] : "";
    char title[512], line[3][600];
    Display *d;
    Window w;
    XEvent ev;
    int s, i;

    if (!(d = XOpenDisplay(NULL))) {
        fprintf(stderr, "UFM-80TSCS: cannot open display\n");
        return 1;
    }
    snprintf(title, sizeof title, "UFM-80TSCS  [%s]  TS Changeover Switcher GUI", ip);
    snprintf(line[0], sizeof line[0], "IP:     %s", ip);
    snprintf(line[1], sizeof line[1], "Module: %s", module);
    snprintf(line[2], sizeof line[2], "Frame:  %s", frame);

    s = DefaultScreen(d);
    w = XCreateSimpleWindow(d, RootWindow(d, s), 0, 0, 420, 90, 1,
                            BlackPixel(d, s), WhitePixel(d, s));
    w32_announce_window(d, w, title);
    XSelectInput(d, w, ExposureMask);
    XMapWindow(d, w);

    for (;;) {
        XNextEvent(d, &ev);
        if (ev.type == Expose && ev.xexpose.count == 0) {
            for (i = 0; i < 3; i++)
                XDrawString(d, w, DefaultGC(d, s), 12, 24 + 22 * i, line[i],
                            (int)strlen(line[i]));
        } else if (w32_is_close_event(d, &ev)) {
            break;
        }
    }
    XDestroyWindow(d, w);
    XCloseDisplay(d);
    return 0;
}
