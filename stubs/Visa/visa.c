/*
 * Stand-in for the VISA library (visa32.dll, the VISA C API) that the program's VISA layer declares.
 * A small working replacement for this machine, built as libvisa32.so (see Makefile and README.md).
 *
 * Real I/O over TCP:
 *   TCPIP<n>::<host>[::inst0|::hislip0|::<lan device>]::INSTR   -> TCP connection to <host> at port
 *                                                                 $VISA_STUB_PORT (default 5025)
 *   TCPIP<n>::<host>::<port>::SOCKET                            -> TCP connection to <host>:<port>
 * Other interface types (GPIB, USB, ASRL, ...) are never present: viOpen gives VI_ERROR_RSRC_NFOUND.
 * viFindRsrc lists the resources named in $VISA_STUB_RESOURCES (separated by ';'), filtered by the
 * VISA search expression.
 *
 * Reads honour the count, the termination character (when enabled) and the timeout
 * (VI_ATTR_TMO_VALUE). A raw TCP stream has no END indicator, so END is recognised the way an
 * IEEE 488.2 response message ends: at a newline that is not inside a quoted string ("...") or
 * inside a definite-length block (#<d><len><bytes>). Setting VISA_STUB_END=0 switches that off
 * (then only count, termination character and timeout end a read).
 * $VISA_STUB_TRACE=<file> appends every write and read to <file> (debugging aid).
 */
#define _GNU_SOURCE
#include <errno.h>
#include <fcntl.h>
#include <netdb.h>
#include <netinet/in.h>
#include <netinet/tcp.h>
#include <poll.h>
#include <pthread.h>
#include <regex.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/socket.h>
#include <sys/time.h>
#include <time.h>
#include <unistd.h>
#include <ctype.h>

typedef int32_t ViStatus;
typedef uint32_t ViUInt32;
typedef uint32_t ViSession;
typedef uint32_t ViObject;
typedef uint32_t ViAttr;
typedef uint16_t ViUInt16;
typedef uint8_t ViUInt8;

#define VI_SUCCESS               ((ViStatus)0)
#define VI_SUCCESS_EVENT_EN      ((ViStatus)0x3FFF0002)
#define VI_SUCCESS_TERM_CHAR     ((ViStatus)0x3FFF0005)
#define VI_SUCCESS_MAX_CNT       ((ViStatus)0x3FFF0006)
#define VI_WARN_NSUP_ATTR_STATE  ((ViStatus)0x3FFF0084)
#define VI_ERROR_SYSTEM_ERROR    ((ViStatus)0xBFFF0000)
#define VI_ERROR_INV_OBJECT      ((ViStatus)0xBFFF000E)
#define VI_ERROR_INV_EXPR        ((ViStatus)0xBFFF0010)
#define VI_ERROR_RSRC_NFOUND     ((ViStatus)0xBFFF0011)
#define VI_ERROR_INV_RSRC_NAME   ((ViStatus)0xBFFF0012)
#define VI_ERROR_TMO             ((ViStatus)0xBFFF0015)
#define VI_ERROR_NSUP_ATTR       ((ViStatus)0xBFFF001D)
#define VI_ERROR_NSUP_ATTR_STATE ((ViStatus)0xBFFF001E)
#define VI_ERROR_ALLOC           ((ViStatus)0xBFFF003C)
#define VI_ERROR_IO              ((ViStatus)0xBFFF003E)
#define VI_ERROR_USER_BUF        ((ViStatus)0xBFFF0071)
#define VI_ERROR_NSUP_OPER       ((ViStatus)0xBFFF0067)
#define VI_ERROR_CONN_LOST       ((ViStatus)0xBFFF00A6)

#define VI_ATTR_RSRC_NAME        0xBFFF0002u
#define VI_ATTR_TERMCHAR         0x3FFF0018u
#define VI_ATTR_TMO_VALUE        0x3FFF001Au
#define VI_ATTR_TERMCHAR_EN      0x3FFF0038u
#define VI_ATTR_SEND_END_EN      0x3FFF0016u
#define VI_ATTR_SUPPRESS_END_EN  0x3FFF0036u
#define VI_ATTR_TCPIP_ADDR       0xBFFF0195u
#define VI_ATTR_TCPIP_PORT       0x3FFF0197u
#define VI_ATTR_TCPIP_NODELAY    0x3FFF019Au
#define VI_ATTR_TCPIP_KEEPALIVE  0x3FFF019Bu
#define VI_ATTR_IO_PROT          0x3FFF001Cu
#define VI_ATTR_MAX_QUEUE_LENGTH 0x3FFF0005u

#define VI_TMO_INFINITE 0xFFFFFFFFu
#define VI_FIND_BUFLEN 256

enum { KIND_FREE = 0, KIND_RM, KIND_INSTR, KIND_FIND };

typedef struct {
    int kind;
    ViSession owner;          /* for INSTR/FIND: the resource manager */
    int fd;
    char rsrc[VI_FIND_BUFLEN];
    char host[VI_FIND_BUFLEN];
    int port;
    ViUInt32 tmo;
    ViUInt8 termchar;
    int termchar_en;
    int suppress_end;
    /* receive buffer */
    unsigned char buf[65536];
    size_t pos, len;
    /* response parser state for END detection */
    int pstate;
    long block_digits;
    long long block_left;
    /* find list */
    char **list;
    int list_count, list_next;
    pthread_mutex_t lock;
} Obj;

#define MAX_OBJ 1024
static Obj *objs[MAX_OBJ];
static pthread_mutex_t table_lock = PTHREAD_MUTEX_INITIALIZER;

/* handles are index + base so that 0 never names a session */
#define HANDLE_BASE 0x1000u

static ViSession new_obj(int kind, ViSession owner, Obj **out)
{
    pthread_mutex_lock(&table_lock);
    for (int i = 0; i < MAX_OBJ; i++) {
        if (objs[i] == NULL) {
            Obj *o = calloc(1, sizeof(Obj));
            if (!o) break;
            o->kind = kind;
            o->owner = owner;
            o->fd = -1;
            o->tmo = 2000;
            o->termchar = '\n';
            pthread_mutex_init(&o->lock, NULL);
            objs[i] = o;
            pthread_mutex_unlock(&table_lock);
            *out = o;
            return HANDLE_BASE + (ViSession)i;
        }
    }
    pthread_mutex_unlock(&table_lock);
    *out = NULL;
    return 0;
}

static Obj *get_obj(ViSession vi, int kind)
{
    Obj *o = NULL;
    if (vi < HANDLE_BASE || vi >= HANDLE_BASE + MAX_OBJ) return NULL;
    pthread_mutex_lock(&table_lock);
    o = objs[vi - HANDLE_BASE];
    if (o && kind && o->kind != kind) o = NULL;
    pthread_mutex_unlock(&table_lock);
    return o;
}

static void free_obj_locked(ViSession vi)
{
    Obj *o = objs[vi - HANDLE_BASE];
    if (!o) return;
    objs[vi - HANDLE_BASE] = NULL;
    if (o->fd >= 0) close(o->fd);
    if (o->list) {
        for (int i = 0; i < o->list_count; i++) free(o->list[i]);
        free(o->list);
    }
    pthread_mutex_destroy(&o->lock);
    free(o);
}

/* ---------- trace ---------- */
static void trace(const char *what, ViSession vi, const unsigned char *data, size_t n, ViStatus st)
{
    const char *path = getenv("VISA_STUB_TRACE");
    if (!path || !*path) return;
    FILE *f = fopen(path, "a");
    if (!f) return;
    struct timeval tv;
    gettimeofday(&tv, NULL);
    fprintf(f, "%ld.%03ld %s vi=%u st=0x%08X n=%zu ", (long)tv.tv_sec, (long)(tv.tv_usec / 1000), what, vi,
            (unsigned)st, n);
    size_t shown = n > 200 ? 200 : n;
    for (size_t i = 0; i < shown; i++) {
        unsigned char c = data ? data[i] : 0;
        if (c >= 32 && c < 127) fputc(c, f); else fprintf(f, "\\x%02X", c);
    }
    if (shown < n) fputs("...", f);
    fputc('\n', f);
    fclose(f);
}

/* ---------- helpers ---------- */
static int default_port(void)
{
    const char *p = getenv("VISA_STUB_PORT");
    if (p && *p) {
        int v = atoi(p);
        if (v > 0 && v < 65536) return v;
    }
    return 5025;
}

static long long now_ms(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (long long)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}

/* Split a resource name at "::" into at most 8 fields. Returns field count, 0 on syntax error. */
static int split_rsrc(const char *name, char fields[8][VI_FIND_BUFLEN])
{
    int n = 0;
    const char *p = name;
    while (*p == ' ' || *p == '\t') p++;
    if (!*p) return 0;
    for (;;) {
        const char *q = strstr(p, "::");
        size_t len = q ? (size_t)(q - p) : strlen(p);
        if (n >= 8 || len >= VI_FIND_BUFLEN) return 0;
        memcpy(fields[n], p, len);
        fields[n][len] = 0;
        /* trim trailing blanks of the last field */
        while (len > 0 && (fields[n][len - 1] == ' ' || fields[n][len - 1] == '\t' || fields[n][len - 1] == '\r' ||
                           fields[n][len - 1] == '\n'))
            fields[n][--len] = 0;
        n++;
        if (!q) break;
        p = q + 2;
    }
    return n;
}

static int is_digits(const char *s)
{
    if (!*s) return 0;
    for (; *s; s++)
        if (!isdigit((unsigned char)*s)) return 0;
    return 1;
}

/* Parses a resource. Returns VI_SUCCESS and host/port, or an error status. */
static ViStatus parse_rsrc(const char *name, char *host, int *port)
{
    char f[8][VI_FIND_BUFLEN];
    int n = split_rsrc(name, f);
    if (n < 2) return VI_ERROR_INV_RSRC_NAME;
    const char *iface = f[0];
    if (strncasecmp(iface, "TCPIP", 5) == 0 && (iface[5] == 0 || is_digits(iface + 5))) {
        const char *cls = f[n - 1];
        if (!f[1][0]) return VI_ERROR_INV_RSRC_NAME;
        if (strcasecmp(cls, "SOCKET") == 0) {
            if (n != 4 || !is_digits(f[2])) return VI_ERROR_INV_RSRC_NAME;
            strcpy(host, f[1]);
            *port = atoi(f[2]);
            return VI_SUCCESS;
        }
        if (strcasecmp(cls, "INSTR") == 0) {
            if (n != 3 && n != 4) return VI_ERROR_INV_RSRC_NAME;
            strcpy(host, f[1]);
            *port = default_port();
            return VI_SUCCESS;
        }
        /* TCPIP0::host (no class) is INSTR by default */
        if (n == 2 || n == 3) {
            strcpy(host, f[1]);
            *port = default_port();
            return VI_SUCCESS;
        }
        return VI_ERROR_INV_RSRC_NAME;
    }
    /* known interface types that are simply not present here */
    static const char *known[] = {"GPIB", "USB", "ASRL", "VXI", "GPIB-VXI", "PXI", "COM", NULL};
    for (int i = 0; known[i]; i++) {
        size_t l = strlen(known[i]);
        if (strncasecmp(iface, known[i], l) == 0 && (iface[l] == 0 || is_digits(iface + l)))
            return VI_ERROR_RSRC_NFOUND;
    }
    return VI_ERROR_INV_RSRC_NAME;
}

static int connect_tcp(const char *host, int port, ViUInt32 tmo_ms)
{
    char portstr[16];
    struct addrinfo hints, *res = NULL, *ai;
    memset(&hints, 0, sizeof hints);
    hints.ai_family = AF_UNSPEC;
    hints.ai_socktype = SOCK_STREAM;
    snprintf(portstr, sizeof portstr, "%d", port);
    if (getaddrinfo(host, portstr, &hints, &res) != 0) return -1;
    int fd = -1;
    for (ai = res; ai; ai = ai->ai_next) {
        fd = socket(ai->ai_family, ai->ai_socktype | SOCK_CLOEXEC, ai->ai_protocol);
        if (fd < 0) continue;
        int fl = fcntl(fd, F_GETFL, 0);
        fcntl(fd, F_SETFL, fl | O_NONBLOCK);
        int r = connect(fd, ai->ai_addr, ai->ai_addrlen);
        if (r < 0 && errno == EINPROGRESS) {
            struct pollfd pfd = {fd, POLLOUT, 0};
            int wait = (tmo_ms == VI_TMO_INFINITE || tmo_ms > 60000) ? 60000 : (int)tmo_ms;
            if (wait < 1) wait = 1;
            r = poll(&pfd, 1, wait);
            if (r == 1) {
                int err = 0;
                socklen_t el = sizeof err;
                getsockopt(fd, SOL_SOCKET, SO_ERROR, &err, &el);
                r = err == 0 ? 0 : -1;
            } else {
                r = -1;
            }
        }
        if (r == 0) {
            fcntl(fd, F_SETFL, fl & ~O_NONBLOCK);
            int one = 1;
            setsockopt(fd, IPPROTO_TCP, TCP_NODELAY, &one, sizeof one);
            break;
        }
        close(fd);
        fd = -1;
    }
    freeaddrinfo(res);
    return fd;
}

/* ---------- resource manager ---------- */
ViStatus viOpenDefaultRM(ViSession *vi)
{
    if (!vi) return VI_ERROR_USER_BUF;
    Obj *o;
    ViSession h = new_obj(KIND_RM, 0, &o);
    if (!h) { *vi = 0; return VI_ERROR_ALLOC; }
    *vi = h;
    return VI_SUCCESS;
}

ViStatus viOpen(ViSession sesn, const char *rsrcName, ViUInt32 accessMode, ViUInt32 openTimeout, ViSession *vi)
{
    (void)accessMode;
    if (vi) *vi = 0;
    if (!get_obj(sesn, KIND_RM)) return VI_ERROR_INV_OBJECT;
    if (!rsrcName) return VI_ERROR_INV_RSRC_NAME;
    if (!vi) return VI_ERROR_USER_BUF;
    char host[VI_FIND_BUFLEN];
    int port = 0;
    if (strlen(rsrcName) >= VI_FIND_BUFLEN) return VI_ERROR_INV_RSRC_NAME;
    ViStatus st = parse_rsrc(rsrcName, host, &port);
    if (st != VI_SUCCESS) { trace("open", 0, (const unsigned char *)rsrcName, strlen(rsrcName), st); return st; }
    int fd = connect_tcp(host, port, openTimeout ? openTimeout : 2000);
    if (fd < 0) {
        trace("open", 0, (const unsigned char *)rsrcName, strlen(rsrcName), VI_ERROR_RSRC_NFOUND);
        return VI_ERROR_RSRC_NFOUND;
    }
    Obj *o;
    ViSession h = new_obj(KIND_INSTR, sesn, &o);
    if (!h) { close(fd); return VI_ERROR_ALLOC; }
    o->fd = fd;
    o->port = port;
    strcpy(o->host, host);
    strcpy(o->rsrc, rsrcName);
    *vi = h;
    trace("open", h, (const unsigned char *)rsrcName, strlen(rsrcName), VI_SUCCESS);
    return VI_SUCCESS;
}

ViStatus viClose(ViObject vi)
{
    Obj *o = get_obj(vi, 0);
    if (!o) return VI_ERROR_INV_OBJECT;
    pthread_mutex_lock(&table_lock);
    if (o->kind == KIND_RM) {
        for (int i = 0; i < MAX_OBJ; i++) {
            Obj *c = objs[i];
            if (c && c != o && c->owner == vi) {
                if (c->fd >= 0) shutdown(c->fd, SHUT_RDWR); /* wakes a read in progress */
                pthread_mutex_lock(&c->lock);
                pthread_mutex_unlock(&c->lock);
                free_obj_locked(HANDLE_BASE + (ViSession)i);
            }
        }
    }
    /* wait for an operation in progress on this session */
    if (o->fd >= 0) shutdown(o->fd, SHUT_RDWR);
    pthread_mutex_lock(&o->lock);
    pthread_mutex_unlock(&o->lock);
    free_obj_locked(vi);
    pthread_mutex_unlock(&table_lock);
    trace("close", vi, NULL, 0, VI_SUCCESS);
    return VI_SUCCESS;
}

/* ---------- find ---------- */
/* Translates a VISA search expression into an anchored POSIX extended regex. */
static int compile_expr(const char *expr, regex_t *re)
{
    char pat[1024];
    size_t k = 0;
    pat[k++] = '^';
    pat[k++] = '(';
    for (const char *p = expr; *p && k < sizeof pat - 8; p++) {
        char c = *p;
        if (c == '{') break; /* attribute-based part of the expression: not supported, ignored */
        switch (c) {
        case '?': pat[k++] = '.'; break;
        case '*': case '+': case '|': case '(': case ')': case '[': case ']': case '^': pat[k++] = c; break;
        case '\\':
            if (p[1]) { pat[k++] = '\\'; pat[k++] = *++p; }
            break;
        case ' ': break;
        default:
            if (strchr(".$", c)) pat[k++] = '\\';
            pat[k++] = c;
        }
    }
    pat[k++] = ')';
    pat[k++] = '$';
    pat[k] = 0;
    return regcomp(re, pat, REG_EXTENDED | REG_ICASE | REG_NOSUB);
}

ViStatus viFindRsrc(ViSession sesn, const char *expr, ViObject *findList, ViUInt32 *retCnt, char *desc)
{
    if (findList) *findList = 0;
    if (retCnt) *retCnt = 0;
    if (desc) desc[0] = 0;
    if (!get_obj(sesn, KIND_RM)) return VI_ERROR_INV_OBJECT;
    regex_t re;
    if (!expr || compile_expr(expr, &re) != 0) return VI_ERROR_INV_EXPR;
    const char *env = getenv("VISA_STUB_RESOURCES");
    char *copy = strdup(env ? env : "");
    char **list = NULL;
    int count = 0;
    for (char *save = NULL, *tok = strtok_r(copy, ";", &save); tok; tok = strtok_r(NULL, ";", &save)) {
        while (*tok == ' ' || *tok == '\t') tok++;
        size_t l = strlen(tok);
        while (l > 0 && (tok[l - 1] == ' ' || tok[l - 1] == '\t')) tok[--l] = 0;
        if (!l || l >= VI_FIND_BUFLEN) continue;
        if (regexec(&re, tok, 0, NULL, 0) != 0) continue;
        char **nl = realloc(list, sizeof(char *) * (count + 1));
        if (!nl) break;
        list = nl;
        list[count++] = strdup(tok);
    }
    free(copy);
    regfree(&re);
    trace("find", sesn, (const unsigned char *)expr, strlen(expr), count ? VI_SUCCESS : VI_ERROR_RSRC_NFOUND);
    if (count == 0) {
        free(list);
        return VI_ERROR_RSRC_NFOUND;
    }
    Obj *o;
    ViSession h = new_obj(KIND_FIND, sesn, &o);
    if (!h) {
        for (int i = 0; i < count; i++) free(list[i]);
        free(list);
        return VI_ERROR_ALLOC;
    }
    o->list = list;
    o->list_count = count;
    o->list_next = 1;
    if (findList) *findList = h;
    if (retCnt) *retCnt = (ViUInt32)count;
    if (desc) strcpy(desc, list[0]);
    return VI_SUCCESS;
}

ViStatus viFindNext(ViObject findList, char *desc)
{
    Obj *o = get_obj(findList, KIND_FIND);
    if (desc) desc[0] = 0;
    if (!o) return VI_ERROR_INV_OBJECT;
    pthread_mutex_lock(&o->lock);
    ViStatus st = VI_ERROR_RSRC_NFOUND;
    if (o->list_next < o->list_count) {
        if (desc) strcpy(desc, o->list[o->list_next]);
        o->list_next++;
        st = VI_SUCCESS;
    }
    pthread_mutex_unlock(&o->lock);
    return st;
}

/* ---------- I/O ---------- */
ViStatus viWrite(ViSession vi, const unsigned char *buf, ViUInt32 count, ViUInt32 *retCount)
{
    if (retCount) *retCount = 0;
    Obj *o = get_obj(vi, KIND_INSTR);
    if (!o) return VI_ERROR_INV_OBJECT;
    if (!buf && count) return VI_ERROR_USER_BUF;
    pthread_mutex_lock(&o->lock);
    ViStatus st = VI_SUCCESS;
    size_t done = 0;
    long long deadline = o->tmo == VI_TMO_INFINITE ? -1 : now_ms() + o->tmo;
    while (done < count) {
        struct pollfd pfd = {o->fd, POLLOUT, 0};
        int wait = deadline < 0 ? 1000 : (int)(deadline - now_ms());
        if (deadline >= 0 && wait <= 0) { st = VI_ERROR_TMO; break; }
        int r = poll(&pfd, 1, wait);
        if (r == 0) { if (deadline >= 0) { st = VI_ERROR_TMO; break; } continue; }
        if (r < 0) { if (errno == EINTR) continue; st = VI_ERROR_IO; break; }
        ssize_t w = send(o->fd, buf + done, count - done, MSG_NOSIGNAL | MSG_DONTWAIT);
        if (w < 0) {
            if (errno == EAGAIN || errno == EINTR) continue;
            st = (errno == EPIPE || errno == ECONNRESET) ? VI_ERROR_CONN_LOST : VI_ERROR_IO;
            break;
        }
        done += (size_t)w;
    }
    if (retCount) *retCount = (ViUInt32)done;
    pthread_mutex_unlock(&o->lock);
    trace("write", vi, buf, done, st);
    return st;
}

enum { P_NORMAL = 0, P_QUOTE, P_QUOTE_END, P_HASH, P_BLOCKLEN, P_BLOCKDATA };

/* Feeds one received byte to the response parser; returns 1 when it ends a response message. */
static int parse_byte(Obj *o, unsigned char c)
{
again:
    switch (o->pstate) {
    case P_NORMAL:
        if (c == '\n') return 1;
        if (c == '"') o->pstate = P_QUOTE;
        else if (c == '#') o->pstate = P_HASH;
        return 0;
    case P_QUOTE:
        if (c == '"') o->pstate = P_QUOTE_END;
        return 0;
    case P_QUOTE_END:
        if (c == '"') { o->pstate = P_QUOTE; return 0; } /* doubled quote inside the string */
        o->pstate = P_NORMAL;
        goto again;
    case P_HASH:
        if (c >= '1' && c <= '9') {
            o->block_digits = c - '0';
            o->block_left = 0;
            o->pstate = P_BLOCKLEN;
            return 0;
        }
        o->pstate = P_NORMAL; /* #0 indefinite block, or #H/#B/#Q numbers: end at newline */
        goto again;
    case P_BLOCKLEN:
        if (c >= '0' && c <= '9') o->block_left = o->block_left * 10 + (c - '0');
        if (--o->block_digits == 0) o->pstate = o->block_left > 0 ? P_BLOCKDATA : P_NORMAL;
        return 0;
    case P_BLOCKDATA:
        if (--o->block_left <= 0) o->pstate = P_NORMAL;
        return 0;
    }
    return 0;
}

static int end_detection(void)
{
    const char *e = getenv("VISA_STUB_END");
    return !(e && *e == '0');
}

ViStatus viRead(ViSession vi, unsigned char *buf, ViUInt32 count, ViUInt32 *retCount)
{
    if (retCount) *retCount = 0;
    Obj *o = get_obj(vi, KIND_INSTR);
    if (!o) return VI_ERROR_INV_OBJECT;
    if (!buf && count) return VI_ERROR_USER_BUF;
    pthread_mutex_lock(&o->lock);
    ViStatus st = VI_SUCCESS_MAX_CNT;
    size_t n = 0;
    int use_end = end_detection() && !o->suppress_end;
    long long deadline = o->tmo == VI_TMO_INFINITE ? -1 : now_ms() + o->tmo;
    while (n < count) {
        if (o->pos == o->len) {
            o->pos = o->len = 0;
            struct pollfd pfd = {o->fd, POLLIN, 0};
            int wait = deadline < 0 ? 1000 : (int)(deadline - now_ms());
            if (deadline >= 0 && wait < 0) wait = 0;
            int r = poll(&pfd, 1, wait);
            if (r < 0) { if (errno == EINTR) continue; st = VI_ERROR_IO; break; }
            if (r == 0) {
                if (deadline >= 0) { st = VI_ERROR_TMO; break; }
                continue;
            }
            ssize_t got = recv(o->fd, o->buf, sizeof o->buf, MSG_DONTWAIT);
            if (got < 0) {
                if (errno == EAGAIN || errno == EINTR) continue;
                st = VI_ERROR_CONN_LOST;
                break;
            }
            if (got == 0) { st = VI_ERROR_CONN_LOST; break; }
            o->len = (size_t)got;
        }
        unsigned char c = o->buf[o->pos++];
        buf[n++] = c;
        int end = parse_byte(o, c);
        if (use_end && end) { st = VI_SUCCESS; break; }
        if (o->termchar_en && c == o->termchar) { st = VI_SUCCESS_TERM_CHAR; break; }
    }
    /* not part of VISA, harmless: a caller that passes a StringBuilder gets a terminated string */
    if (n < count) buf[n] = 0;
    if (retCount) *retCount = (ViUInt32)n;
    pthread_mutex_unlock(&o->lock);
    trace("read", vi, buf, n, st);
    return st;
}

/* Device clear: discards pending input and resets the response parser. */
ViStatus viClear(ViSession vi)
{
    Obj *o = get_obj(vi, KIND_INSTR);
    if (!o) return VI_ERROR_INV_OBJECT;
    pthread_mutex_lock(&o->lock);
    o->pos = o->len = 0;
    o->pstate = P_NORMAL;
    unsigned char tmp[4096];
    for (;;) {
        struct pollfd pfd = {o->fd, POLLIN, 0};
        if (poll(&pfd, 1, 20) <= 0) break;
        if (recv(o->fd, tmp, sizeof tmp, MSG_DONTWAIT) <= 0) break;
    }
    pthread_mutex_unlock(&o->lock);
    return VI_SUCCESS;
}

ViStatus viFlush(ViSession vi, ViUInt16 mask)
{
    (void)mask;
    Obj *o = get_obj(vi, KIND_INSTR);
    if (!o) return get_obj(vi, 0) ? VI_SUCCESS : VI_ERROR_INV_OBJECT;
    return VI_SUCCESS;
}

/* Reads the status byte by sending *STB? (no service-request line on TCP). */
ViStatus viReadSTB(ViSession vi, ViUInt16 *status)
{
    unsigned char q[] = "*STB?\n";
    char reply[64];
    ViUInt32 n = 0;
    ViStatus st = viWrite(vi, q, 6, &n);
    if (st < 0) return st;
    st = viRead(vi, (unsigned char *)reply, sizeof reply - 1, &n);
    if (st < 0) return st;
    reply[n] = 0;
    if (status) *status = (ViUInt16)atoi(reply);
    return VI_SUCCESS;
}

ViStatus viAssertTrigger(ViSession vi, ViUInt16 protocol)
{
    (void)protocol;
    unsigned char q[] = "*TRG\n";
    ViUInt32 n = 0;
    return viWrite(vi, q, 5, &n) < 0 ? VI_ERROR_IO : VI_SUCCESS;
}

/* ---------- attributes ---------- */
ViStatus viSetAttribute(ViObject vi, ViAttr attr, ViUInt32 value)
{
    /* ViAttrState is 64 bits wide on 64-bit VISA; only the low 32 bits are read here, which is
       right for every attribute handled and for callers that pass a 32-bit Integer. */
    Obj *o = get_obj(vi, 0);
    if (!o) return VI_ERROR_INV_OBJECT;
    ViStatus st = VI_SUCCESS;
    pthread_mutex_lock(&o->lock);
    switch (attr) {
    case VI_ATTR_TMO_VALUE: o->tmo = value; break;
    case VI_ATTR_TERMCHAR:
        if (value > 0xFF) st = VI_ERROR_NSUP_ATTR_STATE; else o->termchar = (ViUInt8)value;
        break;
    case VI_ATTR_TERMCHAR_EN: o->termchar_en = (value & 0xFFFF) != 0; break;
    case VI_ATTR_SUPPRESS_END_EN: o->suppress_end = (value & 0xFFFF) != 0; break;
    case VI_ATTR_SEND_END_EN:
    case VI_ATTR_TCPIP_NODELAY:
    case VI_ATTR_TCPIP_KEEPALIVE:
    case VI_ATTR_IO_PROT:
    case VI_ATTR_MAX_QUEUE_LENGTH:
        break; /* accepted, no effect on a TCP stream */
    default: st = VI_ERROR_NSUP_ATTR;
    }
    pthread_mutex_unlock(&o->lock);
    return st;
}

ViStatus viGetAttribute(ViObject vi, ViAttr attr, void *value)
{
    Obj *o = get_obj(vi, 0);
    if (!o) return VI_ERROR_INV_OBJECT;
    if (!value) return VI_ERROR_USER_BUF;
    switch (attr) {
    case VI_ATTR_TMO_VALUE: *(ViUInt32 *)value = o->tmo; return VI_SUCCESS;
    case VI_ATTR_TERMCHAR: *(ViUInt8 *)value = o->termchar; return VI_SUCCESS;
    case VI_ATTR_TERMCHAR_EN: *(ViUInt16 *)value = (ViUInt16)o->termchar_en; return VI_SUCCESS;
    case VI_ATTR_SUPPRESS_END_EN: *(ViUInt16 *)value = (ViUInt16)o->suppress_end; return VI_SUCCESS;
    case VI_ATTR_TCPIP_PORT: *(ViUInt16 *)value = (ViUInt16)o->port; return VI_SUCCESS;
    case VI_ATTR_RSRC_NAME: strcpy((char *)value, o->rsrc); return VI_SUCCESS;
    case VI_ATTR_TCPIP_ADDR: strcpy((char *)value, o->host); return VI_SUCCESS;
    }
    return VI_ERROR_NSUP_ATTR;
}

/* ---------- status text ---------- */
ViStatus viStatusDesc(ViObject vi, ViStatus status, char *desc)
{
    (void)vi;
    static const struct { ViStatus st; const char *txt; } t[] = {
        {VI_SUCCESS, "VI_SUCCESS: Operation completed successfully."},
        {VI_SUCCESS_TERM_CHAR, "VI_SUCCESS_TERM_CHAR: The specified termination character was read."},
        {VI_SUCCESS_MAX_CNT, "VI_SUCCESS_MAX_CNT: The number of bytes read is equal to the input count."},
        {VI_ERROR_SYSTEM_ERROR, "VI_ERROR_SYSTEM_ERROR: Unknown system error."},
        {VI_ERROR_INV_OBJECT, "VI_ERROR_INV_OBJECT: The given session or object reference is invalid."},
        {VI_ERROR_INV_EXPR, "VI_ERROR_INV_EXPR: Invalid expression specified for search."},
        {VI_ERROR_RSRC_NFOUND, "VI_ERROR_RSRC_NFOUND: Insufficient location information or resource not present in the system."},
        {VI_ERROR_INV_RSRC_NAME, "VI_ERROR_INV_RSRC_NAME: Invalid resource reference specified. Parsing error."},
        {VI_ERROR_TMO, "VI_ERROR_TMO: Timeout expired before operation completed."},
        {VI_ERROR_NSUP_ATTR, "VI_ERROR_NSUP_ATTR: The specified attribute is not defined by the referenced session."},
        {VI_ERROR_NSUP_ATTR_STATE, "VI_ERROR_NSUP_ATTR_STATE: The specified state of the attribute is not valid."},
        {VI_ERROR_ALLOC, "VI_ERROR_ALLOC: Insufficient system resources to perform necessary memory allocation."},
        {VI_ERROR_IO, "VI_ERROR_IO: Could not perform operation because of I/O error."},
        {VI_ERROR_USER_BUF, "VI_ERROR_USER_BUF: A specified user buffer is not valid."},
        {VI_ERROR_NSUP_OPER, "VI_ERROR_NSUP_OPER: The operation is not supported by the given session."},
        {VI_ERROR_CONN_LOST, "VI_ERROR_CONN_LOST: The connection for the given session has been lost."},
    };
    if (!desc) return VI_ERROR_USER_BUF;
    for (size_t i = 0; i < sizeof t / sizeof t[0]; i++) {
        if (t[i].st == status) { strcpy(desc, t[i].txt); return VI_SUCCESS; }
    }
    snprintf(desc, VI_FIND_BUFLEN, "Unknown status code 0x%08X.", (unsigned)status);
    return VI_WARN_NSUP_ATTR_STATE;
}
