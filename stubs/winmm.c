/*
 * Stand-in for Windows' winmm.dll MCI (mciSendStringA) so FenlaTro runs under Mono on Linux.
 * It is not the real device: no picture or sound is produced. It keeps, for each alias, the
 * file, its length, the time format, the play state and position, the window handle, the
 * destination and the volume, and answers the commands that basMCIplay and the forms send.
 * The length comes from the file: RIFF WAVE (data size / bytes per second) or RIFF AVI
 * (microseconds per frame x total frames); other files are refused. While a clip plays its
 * position runs with the clock and stops at the end (or at "to").
 * Build: gcc -shared -fPIC -o stubs/libwinmm.so stubs/winmm.c
 * Mono loads it for "winmm.dll" when stubs/ is on LD_LIBRARY_PATH.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MCIERR_BASE 256
#define MCIERR_UNRECOGNIZED_KEYWORD (MCIERR_BASE + 3)
#define MCIERR_UNRECOGNIZED_COMMAND (MCIERR_BASE + 5)
#define MCIERR_INVALID_DEVICE_NAME (MCIERR_BASE + 7)
#define MCIERR_MISSING_PARAMETER (MCIERR_BASE + 17)
#define MCIERR_FILE_NOT_FOUND (MCIERR_BASE + 19)
#define MCIERR_OUTOFRANGE (MCIERR_BASE + 26)
#define MCIERR_DUPLICATE_ALIAS (MCIERR_BASE + 33)
#define MCIERR_BAD_TIME_FORMAT (MCIERR_BASE + 37)
#define MCIERR_INVALID_FILE (MCIERR_BASE + 40)

enum { STOPPED, PLAYING, PAUSED };

typedef struct Device {
    struct Device *next;
    char alias[64];
    char file[1024];
    long length_ms;
    long frame_us;           /* 0 for a WAVE file, which has no frames */
    int frames;              /* time format: 0 milliseconds, 1 frames */
    int state;
    long position_ms;        /* where play started, or where the clip rests */
    long to_ms;
    double started;          /* clock at play */
    long hwnd;
    long dest[4];
    long volume;
} Device;

static Device *devices;

static double now_ms(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec * 1000.0 + ts.tv_nsec / 1e6;
}

static Device *find(const char *alias)
{
    for (Device *d = devices; d; d = d->next)
        if (strcasecmp(d->alias, alias) == 0)
            return d;
    return NULL;
}

/* Brings a playing clip's position up to the clock; at its end it stops there. */
static long position(Device *d)
{
    if (d->state == PLAYING) {
        long pos = d->position_ms + (long)(now_ms() - d->started);
        if (pos < d->to_ms)
            return pos;
        d->position_ms = d->to_ms;
        d->state = STOPPED;
    }
    return d->position_ms;
}

static void rest(Device *d, int state)
{
    d->position_ms = position(d);
    d->state = state;
}

static unsigned le32(const unsigned char *p)
{
    return p[0] | p[1] << 8 | p[2] << 16 | (unsigned)p[3] << 24;
}

/* Reads the length of a RIFF WAVE or AVI file; returns an MCI error or 0. */
static int read_length(const char *path, Device *d)
{
    FILE *f = fopen(path, "rb");
    if (!f)
        return MCIERR_FILE_NOT_FOUND;
    unsigned char buf[4096];
    size_t n = fread(buf, 1, sizeof buf, f);
    fclose(f);
    if (n < 12 || memcmp(buf, "RIFF", 4) != 0)
        return MCIERR_INVALID_FILE;
    if (memcmp(buf + 8, "WAVE", 4) == 0) {
        unsigned byte_rate = 0;
        for (size_t i = 12; i + 8 <= n; i += 8 + ((le32(buf + i + 4) + 1) & ~1u)) {
            if (memcmp(buf + i, "fmt ", 4) == 0 && i + 20 <= n)
                byte_rate = le32(buf + i + 16);
            else if (memcmp(buf + i, "data", 4) == 0 && byte_rate) {
                d->length_ms = (long)((unsigned long long)le32(buf + i + 4) * 1000 / byte_rate);
                d->frame_us = 0;
                return 0;
            }
        }
    } else if (memcmp(buf + 8, "AVI ", 4) == 0) {
        for (size_t i = 12; i + 40 <= n; i++)
            if (memcmp(buf + i, "avih", 4) == 0) {
                d->frame_us = le32(buf + i + 8);
                d->length_ms = (long)((unsigned long long)d->frame_us * le32(buf + i + 24) / 1000);
                d->frames = d->frame_us > 0;
                return 0;
            }
    }
    return MCIERR_INVALID_FILE;
}

static long to_units(Device *d, long ms)
{
    return d->frames ? (long)((long long)ms * 1000 / d->frame_us) : ms;
}

static long from_units(Device *d, long v)
{
    return d->frames ? (long)((long long)v * d->frame_us / 1000) : v;
}

static int reply(char *ret, unsigned len, const char *text)
{
    if (ret && len > 0) {
        strncpy(ret, text, len - 1);
        ret[len - 1] = '\0';
    }
    return 0;
}

static int reply_num(char *ret, unsigned len, long v)
{
    char s[32];
    snprintf(s, sizeof s, "%ld", v);
    return reply(ret, len, s);
}

/* Takes the next word, or a "quoted" string, from *p. */
static char *word(char **p)
{
    char *s = *p;
    while (*s == ' ' || *s == '\t')
        s++;
    if (!*s)
        return NULL;
    char *start = s;
    if (*s == '"') {
        start = ++s;
        while (*s && *s != '"')
            s++;
    } else {
        while (*s && *s != ' ' && *s != '\t')
            s++;
    }
    if (*s)
        *s++ = '\0';
    *p = s;
    return start;
}

static int number(char **p, long *v)
{
    char *w = word(p), *end;
    if (!w)
        return MCIERR_MISSING_PARAMETER;
    *v = strtol(w, &end, 10);
    return *end ? MCIERR_UNRECOGNIZED_KEYWORD : 0;
}

static int cmd_open(char *p)
{
    char *file = word(&p), *kw = word(&p), *alias = word(&p);
    if (!file || !kw || strcasecmp(kw, "alias") != 0 || !alias)
        return MCIERR_MISSING_PARAMETER;
    if (find(alias))
        return MCIERR_DUPLICATE_ALIAS;
    Device *d = calloc(1, sizeof *d);
    int err = read_length(file, d);
    if (err) {
        free(d);
        return err;
    }
    snprintf(d->alias, sizeof d->alias, "%s", alias);
    snprintf(d->file, sizeof d->file, "%s", file);
    d->volume = 1000;
    d->next = devices;
    devices = d;
    return 0;
}

static int cmd_close(Device *d)
{
    for (Device **pp = &devices; *pp; pp = &(*pp)->next)
        if (*pp == d) {
            *pp = d->next;
            free(d);
            break;
        }
    return 0;
}

static int cmd_play(Device *d, char *p)
{
    long from = position(d), to = d->length_ms, v;
    char *kw;
    int err;
    while ((kw = word(&p))) {
        if ((err = number(&p, &v)))
            return err;
        if (strcasecmp(kw, "from") == 0)
            from = from_units(d, v);
        else if (strcasecmp(kw, "to") == 0)
            to = from_units(d, v);
        else
            return MCIERR_UNRECOGNIZED_KEYWORD;
    }
    if (from < 0 || from > d->length_ms || to < from || to > d->length_ms)
        return MCIERR_OUTOFRANGE;
    d->position_ms = from;
    d->to_ms = to;
    d->started = now_ms();
    d->state = PLAYING;
    return 0;
}

static int cmd_seek(Device *d, char *p)
{
    char *kw = word(&p);
    long v;
    int err;
    if (!kw || strcasecmp(kw, "to") != 0)
        return MCIERR_MISSING_PARAMETER;
    if ((err = number(&p, &v)))
        return err;
    v = from_units(d, v);
    if (v < 0 || v > d->length_ms)
        return MCIERR_OUTOFRANGE;
    rest(d, d->state == PAUSED ? PAUSED : STOPPED);
    d->position_ms = v;
    return 0;
}

static int cmd_set(Device *d, char *p)
{
    char *a = word(&p), *b = word(&p), *fmt = word(&p);
    if (!a || !b || strcasecmp(a, "time") != 0 || strcasecmp(b, "format") != 0 || !fmt)
        return MCIERR_MISSING_PARAMETER;
    if (strcasecmp(fmt, "milliseconds") == 0 || strcasecmp(fmt, "ms") == 0)
        d->frames = 0;
    else if (strcasecmp(fmt, "frames") == 0 && d->frame_us > 0)
        d->frames = 1;
    else
        return MCIERR_BAD_TIME_FORMAT;
    return 0;
}

static int cmd_status(Device *d, char *p, char *ret, unsigned len)
{
    static const char *modes[] = { "stopped", "playing", "paused" };
    char *item = word(&p);
    if (!item)
        return MCIERR_MISSING_PARAMETER;
    if (strcasecmp(item, "length") == 0)
        return reply_num(ret, len, to_units(d, d->length_ms));
    if (strcasecmp(item, "position") == 0)
        return reply_num(ret, len, to_units(d, position(d)));
    if (strcasecmp(item, "mode") == 0) {
        position(d);
        return reply(ret, len, modes[d->state]);
    }
    if (strcasecmp(item, "volume") == 0)
        return reply_num(ret, len, d->volume);
    return MCIERR_UNRECOGNIZED_KEYWORD;
}

static int cmd_put(Device *d, char *p)
{
    char *kw = word(&p);
    if (!kw || strcasecmp(kw, "destination") != 0)
        return MCIERR_MISSING_PARAMETER;
    kw = word(&p);
    if (!kw) {
        memset(d->dest, 0, sizeof d->dest);
        return 0;
    }
    if (strcasecmp(kw, "at") != 0)
        return MCIERR_UNRECOGNIZED_KEYWORD;
    long r[4];
    for (int i = 0; i < 4; i++) {
        int err = number(&p, &r[i]);
        if (err)
            return err;
    }
    memcpy(d->dest, r, sizeof r);
    return 0;
}

static int cmd_window(Device *d, char *p)
{
    char *kw = word(&p);
    if (!kw || strcasecmp(kw, "handle") != 0)
        return MCIERR_MISSING_PARAMETER;
    return number(&p, &d->hwnd);
}

static int cmd_setaudio(Device *d, char *p)
{
    char *a = word(&p), *b = word(&p);
    long v;
    int err;
    if (!a || !b || strcasecmp(a, "volume") != 0 || strcasecmp(b, "to") != 0)
        return MCIERR_MISSING_PARAMETER;
    if ((err = number(&p, &v)))
        return err;
    if (v < 0 || v > 1000)
        return MCIERR_OUTOFRANGE;
    d->volume = v;
    return 0;
}

int mciSendStringA(const char *command, char *ret, unsigned len, int callback)
{
    (void)callback;
    reply(ret, len, "");
    if (!command)
        return MCIERR_UNRECOGNIZED_COMMAND;
    char line[2048];
    snprintf(line, sizeof line, "%s", command);
    char *p = line, *verb = word(&p);
    if (!verb)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (strcasecmp(verb, "open") == 0)
        return cmd_open(p);

    static const char *verbs[] = { "close", "play", "pause", "stop", "seek", "set", "status",
                                   "put", "window", "setaudio" };
    int v = -1;
    for (int i = 0; i < (int)(sizeof verbs / sizeof *verbs); i++)
        if (strcasecmp(verb, verbs[i]) == 0)
            v = i;
    if (v < 0)
        return MCIERR_UNRECOGNIZED_COMMAND;
    char *alias = word(&p);
    Device *d = alias ? find(alias) : NULL;
    if (!d)
        return MCIERR_INVALID_DEVICE_NAME;
    switch (v) {
    case 0: return cmd_close(d);
    case 1: return cmd_play(d, p);
    case 2: if (d->state == PLAYING) rest(d, PAUSED); return 0;
    case 3: rest(d, STOPPED); return 0;
    case 4: return cmd_seek(d, p);
    case 5: return cmd_set(d, p);
    case 6: return cmd_status(d, p, ret, len);
    case 7: return cmd_put(d, p);
    case 8: return cmd_window(d, p);
    default: return cmd_setaudio(d, p);
    }
}
