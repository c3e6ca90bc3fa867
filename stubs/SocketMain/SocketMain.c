/*
 * SocketMain.c - a plain stand-in for SocketMain.exe, the per-module helper
 * that 80SDICS.exe starts as   SocketMain.exe <IP> "<Module>(<Frame>)".
 * The real helper relays between the program and the changeover switcher at
 * <IP>; this one plays the switcher itself and makes no network traffic.
 *
 * With HT = the second argument it
 *  - creates the named file mapping HT+"FM" and an (unmapped) X window titled
 *    HT that takes the program's WM_COPYDATA commands (conventions: see
 *    win32stub.h), and exits on WM_CLOSE or SIGTERM, removing the mapping;
 *    it exits at once when a window titled HT is already there;
 *  - writes a "DATA" status block every 100 ms (SDI module, byte 1917 = 1, or
 *    TS module, 1917 = 2, when <IP> is listed in $SOCKETMAIN_TS_IPS), keeps the
 *    setup registers and answers SETUP, RTC_SET, *_INIT, ERROR_RESET,
 *    SYSTEM_RESET, LOG_GET and LOG_RESET; unknown commands are ignored;
 *  - writes "LOG " blocks while logging is on (SETUP,250,1) and waits for the
 *    program's acknowledgement (byte 0 overwritten with 0x20);
 *  - reads lines "set <offset> <value>" on standard input that set one byte
 *    of the status block, e.g. "set 18 0x02" = a CRC error on input 1.
 * The block layout follows the program's own readers (FrmMain*.vb,
 * BasLogViewFunc.vb, WatchSDI.vb, WatchTS.vb, SettingImportExport.vb).
 */
#include "win32stub.h"
#include <errno.h>
#include <poll.h>
#include <signal.h>
#include <time.h>

#define BLK 2048                    /* status block size                    */
#define MAX_LOG 1500                /* records the device keeps             */
#define MAP_SIZE (16 + 32 * MAX_LOG) /* the program reads up to 48016 bytes  */
#define MAX_PEND 64                 /* LOG blocks waiting to be written     */

enum { OUT_DATA, OUT_LOG, OUT_LLOG, OUT_RESET };

static Display *dpy;
static Window win;
static unsigned char *shm;          /* the mapping                          */
static char map_name[1024];
static unsigned char blk[BLK];      /* the device's status block (0-3 unused) */
static unsigned char tmp[MAP_SIZE]; /* LOG / LLOG blocks are built here     */
static int ts;                      /* 1: plays a TS switcher               */
static unsigned ip[4];
static long clock_offset;           /* seconds added to the PC's time (RTC_SET) */
static unsigned char logs[MAX_LOG][32];
static int nlogs;
static unsigned char pend[MAX_PEND][32];
static int npend;
static int out_mode = OUT_DATA;
static double out_until;
static double next_tick;            /* when the next DATA block is due      */
static unsigned char last_state[32];
static int have_last, prev_sel_ng, log_now;
static double next_time_log;
static volatile sig_atomic_t quit;

static double now_s(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

/* Decimal or 0x hex, optional sign, optional trailing "H" (hours, reg 252) and
 * spaces. Returns -1 on error, 1 when the H suffix was present, else 0. */
static int parse_num(const char *s, long *out)
{
    int neg = 0, base = 10, hours = 0;
    char *e;
    unsigned long v;
    while (*s == ' ')
        s++;
    if (*s == '+' || *s == '-')
        neg = *s++ == '-';
    if (s[0] == '0' && (s[1] == 'x' || s[1] == 'X')) {
        base = 16;
        s += 2;
    }
    if (!*s || *s == ' ' || *s == '+' || *s == '-')
        return -1;
    v = strtoul(s, &e, base);
    if (e == s)
        return -1;
    if (*e == 'H' || *e == 'h') {
        hours = 1;
        e++;
    }
    while (*e == ' ')
        e++;
    if (*e)
        return -1;
    *out = neg ? -(long)v : (long)v;
    return hours;
}

/* ---- registers ---------------------------------------------------------- */

/* Where the program reads setup register k back: 1024 + k, 249-254 at 1656 + k. */
static int reg_off(long k)
{
    if (k >= 0 && k < 249)
        return 1024 + (int)k;
    if (k >= 249 && k <= 254)
        return 1656 + (int)k;
    return -1;
}

/* Plain defaults: the dialogs' designer values where they can be read
 * (FrmSetting, FrmErrorSetup, FrmLogSetup), the module's own IP, else 0. */
static int def_reg(int k)
{
    if (k >= 116 && k <= 119)
        return ip[k - 116];                 /* Ethernet: own address   */
    if (k >= 120 && k <= 122)
        return 255;                         /* mask 255.255.255.0      */
    if (k >= 124 && k <= 126)
        return ip[k - 124];                 /* gateway a.b.c.1         */
    switch (k) {
    case 127: return 1;
    case 252: return 24;                    /* time offset 0H (offset + 24) */
    case 254: return 1;                     /* log time step 1 s       */
    }
    if (ts)
        return 0;                           /* TS: IN1, no bypass      */
    switch (k) {
    case 16: return 1;                      /* Function mode Manual    */
    case 18: case 19: return 1;             /* memory position, frames */
    case 20: case 22: return 20;            /* ... in lines (low byte) */
    case 32: case 34: case 36: return 4;    /* error output colour     */
    case 42: return 1;                      /* auto return time 1 s    */
    case 62: return 1;                      /* video CRC threshold     */
    case 63: return 10;                     /* black detection level   */
    case 64: case 66: case 68: case 70: case 72: case 74: return 4;
    case 76: return 1;                      /* audio mute mask         */
    case 80: case 81: return 1;             /* sync, CRC: wait in frames */
    case 99: return 2;                      /* output 2 = OUT1         */
    case 100: return 1;                     /* bypass off              */
    }
    return 0;
}

static void set_reg(long k, long v)
{
    int o = reg_off(k);
    if (o < 0)
        return;
    if (k == 250) {                         /* logging on / off        */
        if (v && !blk[o])
            log_now = 1;                    /* first record right away */
        if (!v)
            npend = 0;
    }
    if (k == 249 && v != blk[o])
        next_time_log = 0;
    blk[o] = (unsigned char)v;
    if (ts) {
        if (k == 16)
            blk[16] = (unsigned char)v;     /* selected input          */
        if (k == 186 || k == 187)
            blk[1721 + k] = (unsigned char)v; /* NTP on, offset: 1907-8 */
        return;
    }
    switch (k) {
    case 98: blk[115] = (blk[115] & ~1) | (v & 1); break;      /* IN1/IN2 */
    case 18: blk[47] = (blk[47] & 0x80) | (v & 0x1F); break;   /* frames  */
    case 19: blk[95] = (blk[95] & 0x80) | (v & 0x1F); break;
    case 20: blk[49] = (unsigned char)v; break;  /* lines: 48-49 high first */
    case 21: blk[48] = (unsigned char)v; break;
    case 22: blk[97] = (unsigned char)v; break;
    case 23: blk[96] = (unsigned char)v; break;
    }
}

/* TS registers 0x14000000 + n*0x100 + j (byte 0x110 + 256n + j) and
 * 0x18001000 + 2i (word, low byte first, at 16 + 2i or 16 + 0x3B0 + 2i). */
static void set_ts_reg(unsigned long k, long v)
{
    unsigned long d;
    int o;
    if (!ts)
        return;                             /* would clobber SDI status */
    if (k >= 0x14000000UL && (d = k - 0x14000000UL) < 0x200) {
        blk[0x110 + d] = (unsigned char)v;
    } else if (k >= 0x18001000UL && (d = k - 0x18001000UL) < 0x200 && !(d & 1)) {
        o = d / 2 < 128 ? 16 + (int)d : 16 + 0x3B0 + (int)d;
        blk[o] = v & 0xFF;
        blk[o + 1] = (v >> 8) & 0xFF;
    }
}

static void reset_regs(int lo, int hi)
{
    int k;
    for (k = lo; k <= hi; k++)
        set_reg(k, def_reg(k));
}

/* Status as at power-on; the registers are kept. */
static void init_status(void)
{
    static const int derived[] = { 18, 19, 20, 21, 22, 23, 98 };
    unsigned i;
    if (!ts) {
        memset(blk + 4, 0, 1020);           /* bytes 4-1023: status     */
        blk[16] = blk[64] = 7;              /* input format 1080/59.94i */
        blk[18] = blk[66] = 0x80;           /* info valid, no fault     */
        blk[20] = blk[68] = 0x08;           /* VITC embedded            */
        blk[32] = blk[80] = 0x08;           /* LTC embedded             */
        blk[46] = blk[94] = 0xF0;           /* groups 1-4 embedded      */
        blk[113] = 1;                       /* System Lock              */
        blk[116] = 7;                       /* system format            */
        blk[117] = 1;                       /* audio mode PCM           */
        for (i = 0; i < sizeof derived / sizeof *derived; i++)
            set_reg(derived[i], blk[reg_off(derived[i])]);
        blk[1919] = 1;                      /* delay match: green       */
        blk[1920] = 1;                      /* seamless: green          */
    } else {
        blk[16] = blk[1040];                /* selected input (reg 16)  */
        blk[276] = blk[532] = 0x70;         /* CC/MARK/DEL lamps on     */
        blk[351] = blk[607] = 0x04;         /* inputs fine (lime)       */
    }
    /* firmware 01.00, FPGA 01.00, PLD 01.00 (BCD); the suffix character is
     * a space: byte 811 is also the SNMP licence bit, which stays 0. */
    blk[809] = 0x00; blk[810] = 0x01; blk[811] = ' ';
    blk[812] = 0x00; blk[813] = 0x01; blk[814] = ' ';
    blk[815] = 0x00; blk[816] = 0x01; blk[817] = ' ';
    blk[1917] = ts ? 2 : 1;
    have_last = prev_sel_ng = 0;
}

/* ---- the mapping -------------------------------------------------------- */

/* Body first, header last. When the kind of block changes the header is
 * cleared first, so the program never reads a new body under an old header. */
static void put_block(const char *hdr, const unsigned char *body, size_t len)
{
    if (memcmp(shm, hdr, 4)) {
        memset(shm, 0, 4);
        __sync_synchronize();
    }
    memcpy(shm + 4, body, len);
    __sync_synchronize();
    memcpy(shm, hdr, 4);
}

static void update_clock(void)
{
    time_t t = time(NULL) + clock_offset;
    struct tm tm;
    localtime_r(&t, &tm);
    blk[784] = tm.tm_sec;
    blk[785] = tm.tm_min;
    blk[786] = tm.tm_hour;
    blk[787] = tm.tm_mday;
    blk[788] = tm.tm_wday;
    blk[789] = tm.tm_mon + 1;
    blk[790] = tm.tm_year % 100;
}

/* ---- logs --------------------------------------------------------------- */

/* Input at base 0 (IN1) or 48 (IN2) in fault: the same test as FrmMain's lamp. */
static int in_ng(int base)
{
    const unsigned char *b = blk + base;
    return (b[18] & 0x1F) || (b[46] & 0x0F) || b[38] || b[39] || b[40] || b[41];
}

/* A 32-byte log record of the present state (time fields left 0). */
static void make_state(unsigned char *r)
{
    int i, g, sel = blk[115] & 1, ng1 = in_ng(0), ng2 = in_ng(48);
    memset(r, 0, 32);
    r[0] = !(blk[113] & 1);                 /* O/PLL NG = not locked     */
    for (i = 0; i < 2; i++) {
        const unsigned char *b = blk + 48 * i;
        int cs = 0;
        for (g = 0; g < 4; g++)
            if (b[38 + g] & 0x0F)
                cs |= 1 << g;               /* CS parity, group g+1      */
        r[2 + 2 * i] = b[18] & 0x1F;        /* NoSig CRC Frz Col Blk     */
        r[3 + 2 * i] = cs | (b[46] & 0x0F) << 4; /* CS, no embedded audio */
        r[16 + 2 * i] = (b[38] >> 4) | (b[39] & 0xF0); /* mute           */
    }
    r[6] = sel;
    r[7] = ((sel ? ng2 : ng1) ? 1 : 0) | (ng1 ? 2 : 0) | (ng2 ? 4 : 0);
}

static void add_record(const unsigned char *r)
{
    if (nlogs == MAX_LOG)
        memmove(logs[0], logs[1], sizeof logs[0] * --nlogs);
    memcpy(logs[nlogs++], r, 32);
    if (npend == MAX_PEND)
        memmove(pend[0], pend[1], sizeof pend[0] * --npend);
    memcpy(pend[npend++], r, 32);
}

/* Error count, and a log record when logging is on and one is due. */
static void check_events(double now)
{
    unsigned char st[32];
    int sel_ng, due = log_now, cnt;
    if (ts)
        return;
    make_state(st);
    sel_ng = st[7] & 1;
    if (sel_ng && !prev_sel_ng) {
        cnt = blk[118] | blk[119] << 8;
        if (cnt < 0xFFFF)
            cnt++;
        blk[118] = cnt & 0xFF;
        blk[119] = cnt >> 8;
    }
    prev_sel_ng = sel_ng;
    if (blk[1906]) {                        /* reg 250: logging on       */
        if (blk[1905] & 1) {                /* reg 249 = 1: time mode    */
            if (now >= next_time_log) {
                due = 1;
                next_time_log = now + (blk[1910] ? blk[1910] : 1);
            }
        } else if (have_last && memcmp(st, last_state, 32)) {
            due = 1;                        /* event mode: a change      */
        }
    }
    log_now = 0;
    memcpy(last_state, st, 32);
    have_last = 1;
    if (due && blk[1906]) {
        st[10] = blk[784]; st[11] = blk[785]; st[12] = blk[786];
        st[13] = blk[787]; st[14] = blk[789]; st[15] = blk[790];
        add_record(st);
    }
}

static void write_llog(double now)
{
    memset(tmp, 0, 16);
    tmp[14] = nlogs & 0xFF;
    tmp[15] = nlogs >> 8;
    memcpy(tmp + 16, logs, 32 * nlogs);
    put_block("LLOG", tmp + 4, 12 + 32 * nlogs);
    out_mode = OUT_LLOG;                    /* held for the 50 ms poll   */
    out_until = next_tick = now + 0.1;      /* one DATA period, then DATA */
}

/* ---- the 100 ms tick ---------------------------------------------------- */

static void tick(double now)
{
    if (out_mode == OUT_RESET) {
        if (now < out_until)
            return;                         /* restarting: no DATA       */
        init_status();
        out_mode = OUT_DATA;
    }
    update_clock();
    check_events(now);
    if (out_mode == OUT_LLOG && now < out_until)
        return;
    if (out_mode == OUT_LOG) {
        if (shm[0] != 0x20 && now < out_until)
            return;                         /* no acknowledgement yet    */
    } else if (npend && blk[1906]) {
        memset(tmp, 0, 40);
        memcpy(tmp + 8, pend[0], 32);
        memmove(pend[0], pend[1], sizeof pend[0] * --npend);
        put_block("LOG ", tmp + 4, 36);
        out_mode = OUT_LOG;
        out_until = now + 3.0;              /* give up after 3 s         */
        return;
    }
    out_mode = OUT_DATA;
    put_block("DATA", blk + 4, BLK - 4);
}

/* ---- commands ----------------------------------------------------------- */

static void command(char *s, double now)
{
    char *e = s + strlen(s), *v;
    long k, val;
    int h;
    while (e > s && e[-1] == ' ')
        *--e = '\0';
    while (*s == ' ')
        s++;
    if (!strncmp(s, "SETUP,", 6)) {
        if (!(v = strchr(s + 6, ',')))
            return;
        *v++ = '\0';
        if (parse_num(s + 6, &k) != 0 || (h = parse_num(v, &val)) < 0)
            return;
        if (h)
            val += 24;                      /* "+9H" -> 33, as FrmTIME reads it */
        if ((unsigned long)k >= 0x10000000UL)
            set_ts_reg((unsigned long)k, val);
        else
            set_reg(k, val);
    } else if (!strncmp(s, "RTC_SET,", 8)) {
        struct tm tm;
        memset(&tm, 0, sizeof tm);
        if (sscanf(s + 8, "%d,%d,%d,%d,%d,%d", &tm.tm_year, &tm.tm_mon,
                   &tm.tm_mday, &tm.tm_hour, &tm.tm_min, &tm.tm_sec) == 6) {
            tm.tm_year -= 1900;
            tm.tm_mon -= 1;
            tm.tm_isdst = -1;
            clock_offset = (long)(mktime(&tm) - time(NULL));
        }
    } else if (!strcmp(s, "ERROR_RESET")) {
        blk[118] = blk[119] = 0;
    } else if (!strcmp(s, "LOG_RESET")) {
        nlogs = 0;
    } else if (!strcmp(s, "LOG_GET")) {
        if (out_mode != OUT_RESET)
            write_llog(now);
    } else if (!strcmp(s, "SETTING_INIT")) {
        reset_regs(16, 45);
        reset_regs(98, 100);
    } else if (!strcmp(s, "ERRORSET_INIT")) {
        reset_regs(46, 97);
    } else if (!strcmp(s, "GPIO_INIT")) {
        reset_regs(102, 115);
    } else if (!strcmp(s, "FACTORY_INIT")) {
        if (ts)
            memset(blk + 16, 0, 0x300);     /* TS register areas         */
        reset_regs(0, 254);
        if (ts)
            init_status();
    } else if (!strcmp(s, "SYSTEM_RESET")) {
        npend = 0;
        out_mode = OUT_RESET;
        out_until = now + 6.0;              /* past the 5 s link timeout */
        memset(shm, 0, 4);
    }
    /* SNMP_OPTION_CODE: the licence is always refused (811 bit0 stays 0);
     * DELAY_RESET, DJ_COUNT_RESET_IN1/IN2 and the rest: ignored. */
}

/* Splits received text into CR LF (or NUL) ended lines. */
static void commands(char *text, double now)
{
    char *p = text, *q;
    while (*p) {
        q = p + strcspn(p, "\r\n");
        if (*q)
            *q++ = '\0';
        if (*p)
            command(p, now);
        p = q;
    }
}

/* ---- standard input: "set <offset> <value>" ------------------------------ */

static void stdin_line(char *s)
{
    char *a, *b, *c, *save;
    long off, val;
    a = strtok_r(s, " \t\r", &save);
    b = strtok_r(NULL, " \t\r", &save);
    c = strtok_r(NULL, " \t\r", &save);
    if (!a)
        return;
    if (strcmp(a, "set") || !b || !c || parse_num(b, &off) != 0 ||
        parse_num(c, &val) != 0 || off < 4 || off >= BLK || val < 0 || val > 255) {
        fprintf(stderr, "SocketMain: expected: set <offset 4-2047> <value 0-255>\n");
        return;
    }
    blk[off] = (unsigned char)val;
}

static int read_stdin(void)
{
    static char buf[512];
    static size_t len;
    char *nl;
    ssize_t n = read(0, buf + len, sizeof buf - 1 - len);
    if (n < 0 && (errno == EINTR || errno == EAGAIN))
        return 1;
    if (n <= 0)
        return 0;                           /* closed: keep running      */
    len += n;
    buf[len] = '\0';
    while ((nl = strchr(buf, '\n'))) {
        *nl = '\0';
        stdin_line(buf);
        len -= nl + 1 - buf;
        memmove(buf, nl + 1, len + 1);
    }
    if (len == sizeof buf - 1)
        len = 0;                            /* overlong line: dropped    */
    return 1;
}

/* ---- start and end ------------------------------------------------------ */

static void on_signal(int sig)
{
    (void)sig;
    quit = 1;
}

static int on_x_io_error(Display *d)
{
    (void)d;
    w32_remove_mapping(map_name);
    _exit(1);
    return 0;
}

static int listed_as_ts(const char *addr)
{
    const char *list = getenv("SOCKETMAIN_TS_IPS");
    char buf[4096], *t, *save;
    if (!list)
        return 0;
    snprintf(buf, sizeof buf, "%s", list);
    for (t = strtok_r(buf, " ,\t", &save); t; t = strtok_r(NULL, " ,\t", &save))
        if (!strcmp(t, addr))
            return 1;
    return 0;
}

/* The real helper runs once per module: its argument names its mutex, and the
 * program starts it again for a module whose helper already runs (View
 * Modules).  Here a window already titled HT means another helper has it. */
static int ignore_x_error(Display *d, XErrorEvent *ev)
{
    (void)d; (void)ev;
    return 0;                               /* a window gone meanwhile   */
}

static int already_running(const char *title)
{
    Window root, parent, *kids = NULL;
    unsigned int n = 0, i;
    char *name;
    int found = 0;
    int (*prev)(Display *, XErrorEvent *) = XSetErrorHandler(ignore_x_error);
    if (XQueryTree(dpy, DefaultRootWindow(dpy), &root, &parent, &kids, &n))
        for (i = 0; i < n && !found; i++)
            if (XFetchName(dpy, kids[i], &name) && name) {
                found = !strcmp(name, title);
                XFree(name);
            }
    if (kids)
        XFree(kids);
    XSync(dpy, False);
    XSetErrorHandler(prev);
    return found;
}

int main(int argc, char **argv)
{
    struct sigaction sa;
    struct pollfd pf[2];
    int stdin_open = 1, timeout;
    double now;
    XEvent ev;
    char *text;

    if (argc < 3) {
        fprintf(stderr, "usage: SocketMain.exe <IP> \"<Module>(<Frame>)\"\n");
        return 2;
    }
    sscanf(argv[1], "%u.%u.%u.%u", &ip[0], &ip[1], &ip[2], &ip[3]);
    ts = listed_as_ts(argv[1]);
    snprintf(map_name, sizeof map_name, "%sFM", argv[2]);

    if (!(dpy = XOpenDisplay(NULL))) {
        fprintf(stderr, "SocketMain: cannot open display\n");
        return 1;
    }
    if (already_running(argv[2]))
        return 0;                           /* one helper per module     */
    if (!(shm = w32_create_mapping(map_name, MAP_SIZE))) {
        fprintf(stderr, "SocketMain: cannot create mapping %s\n", map_name);
        return 1;
    }
    memset(shm, 0, MAP_SIZE);
    XSetIOErrorHandler(on_x_io_error);
    memset(&sa, 0, sizeof sa);
    sa.sa_handler = on_signal;              /* no SA_RESTART: poll wakes */
    sigaction(SIGTERM, &sa, NULL);
    sigaction(SIGINT, &sa, NULL);
    sigaction(SIGHUP, &sa, NULL);
    signal(SIGPIPE, SIG_IGN);

    win = XCreateSimpleWindow(dpy, DefaultRootWindow(dpy), 0, 0, 1, 1, 0, 0, 0);
    XSelectInput(dpy, win, PropertyChangeMask);
    w32_announce_window(dpy, win, argv[2]);

    reset_regs(0, 254);
    init_status();
    next_tick = now_s();

    while (!quit) {
        while (!quit && XPending(dpy)) {
            XNextEvent(dpy, &ev);
            if (w32_is_copydata_event(dpy, &ev) && ev.xproperty.window == win) {
                if ((text = w32_take_copydata(dpy, win, NULL))) {
                    commands(text, now_s());
                    free(text);
                }
            } else if (w32_is_close_event(dpy, &ev)) {
                quit = 1;
            }
        }
        now = now_s();
        if (now >= next_tick) {
            tick(now);
            next_tick += 0.1;
            if (next_tick < now)
                next_tick = now + 0.1;
        }
        if (quit)
            break;
        timeout = (int)((next_tick - now_s()) * 1000) + 1;
        pf[0].fd = ConnectionNumber(dpy);
        pf[0].events = POLLIN;
        pf[1].fd = 0;
        pf[1].events = POLLIN;
        pf[0].revents = pf[1].revents = 0;
        if (poll(pf, stdin_open ? 2 : 1, timeout < 0 ? 0 : timeout) < 0 && errno != EINTR)
            break;
        if (stdin_open && pf[1].revents)
            stdin_open = read_stdin();
    }

    w32_remove_mapping(map_name);
    munmap(shm, MAP_SIZE);
    XDestroyWindow(dpy, win);
    XSync(dpy, False);
    XCloseDisplay(dpy);
    return 0;
}
