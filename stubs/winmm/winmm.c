/*
 * Stand-in for Windows' winmm.dll (the MCI sound device) on Linux under Mono.
 *
 * It is not the Windows library and plays or records no sound. It exports
 * mciSendStringA, the only winmm function csMusicMedia declares, keeps
 * the state of each opened alias and answers the MCI command strings that class
 * sends: open / close / play / stop / pause / resume / seek / record / save / set /
 * setaudio / status / capability / sysinfo.
 *   - A file is read when opened: a RIFF WAVE file gives its format and length from
 *     the header (device type waveaudio); an MPEG audio file (.mp3) gives its length
 *     from its frames (device type mpegvideo). Backslashes in its path are read as
 *     slashes, as Windows does (the program builds its paths with "\").
 *   - Position comes from the wall time played, times speed / 1000; when it reaches
 *     the end, the mode turns to stopped.
 *   - "open new type waveaudio" is a recording buffer: its microphone records
 *     silence for the wall time spent recording, and "save" writes it as a PCM WAV
 *     file of that length in the format set on the alias (default 11025 Hz, 8 bit,
 *     mono).
 * Replies fill the return buffer to its full given length: the text, then spaces.
 * The caller is a VB Declare that reads the whole fixed-length buffer back and
 * parses it with Convert.ToInt32 / Trim, so no NUL is written into it.
 * Errors return the MCIERR_* numbers of mmsystem.h and leave the buffer untouched.
 *
 * Built by csMusicMedia/src/csMusicMedia.vbproj (target BuildWinmmStandIn) as libwinmm.so and
 * copied beside the program, where Mono finds it for "winmm.dll".
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define MCIERR_BASE 256
#define MCIERR_UNRECOGNIZED_KEYWORD (MCIERR_BASE + 3)
#define MCIERR_UNRECOGNIZED_COMMAND (MCIERR_BASE + 5)
#define MCIERR_INVALID_DEVICE_NAME (MCIERR_BASE + 7)
#define MCIERR_BAD_INTEGER (MCIERR_BASE + 14)
#define MCIERR_MISSING_PARAMETER (MCIERR_BASE + 17)
#define MCIERR_UNSUPPORTED_FUNCTION (MCIERR_BASE + 18)
#define MCIERR_FILE_NOT_FOUND (MCIERR_BASE + 19)
#define MCIERR_OUTOFRANGE (MCIERR_BASE + 26)
#define MCIERR_DUPLICATE_ALIAS (MCIERR_BASE + 33)
#define MCIERR_BAD_TIME_FORMAT (MCIERR_BASE + 37)
#define MCIERR_INVALID_FILE (MCIERR_BASE + 48)
#define MCIERR_FILE_WRITE (MCIERR_BASE + 93)

enum { STOPPED, PLAYING, PAUSED, RECORDING };
static const char *mode_names[] = { "stopped", "playing", "paused", "recording" };

typedef struct {
    int used, is_new, is_mpeg;
    char alias[128];
    double length_ms;             /* media length; for a new device, the recorded length */
    int fmt_tag, channels, rate, byte_rate, align, bits;
    int mode, paused_from;        /* paused_from: PLAYING or RECORDING */
    double pos_ms, to_ms, since;  /* position at 'since' (wall seconds) while running */
    int speed, left_vol, right_vol, left_on, right_on, bytes_fmt;
} Device;

#define MAXDEV 32
static Device devs[MAXDEV];

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

/* Brings position and mode up to the present wall time. */
static void advance(Device *d)
{
    double t = now(), el = (t - d->since) * 1000.0;
    if (d->mode == PLAYING) {
        d->pos_ms += el * d->speed / 1000.0;
        if (d->pos_ms >= d->to_ms) { d->pos_ms = d->to_ms; d->mode = STOPPED; }
    } else if (d->mode == RECORDING) {
        d->pos_ms += el;
        if (d->pos_ms > d->length_ms) d->length_ms = d->pos_ms;
    }
    d->since = t;
}

static Device *find(const char *alias)
{
    for (int i = 0; i < MAXDEV; i++)
        if (devs[i].used && strcasecmp(devs[i].alias, alias) == 0) { advance(&devs[i]); return &devs[i]; }
    return NULL;
}

static uint32_t le32(const unsigned char *p) { return p[0] | p[1] << 8 | p[2] << 16 | (uint32_t)p[3] << 24; }
static uint16_t le16(const unsigned char *p) { return p[0] | p[1] << 8; }

static int read_wave(Device *d, const unsigned char *b, long n)
{
    long p = 12, data = -1;
    if (n < 12 || memcmp(b, "RIFF", 4) || memcmp(b + 8, "WAVE", 4)) return 0;
    while (p + 8 <= n) {
        uint32_t sz = le32(b + p + 4);
        if (!memcmp(b + p, "fmt ", 4) && p + 24 <= n) {
            d->fmt_tag = le16(b + p + 8); d->channels = le16(b + p + 10);
            d->rate = le32(b + p + 12); d->byte_rate = le32(b + p + 16);
            d->align = le16(b + p + 20); d->bits = le16(b + p + 22);
        } else if (!memcmp(b + p, "data", 4)) {
            data = sz < n - p - 8 ? sz : n - p - 8;
        }
        p += 8 + sz + (sz & 1);
    }
    if (data < 0 || d->byte_rate <= 0) return 0;
    d->length_ms = data * 1000.0 / d->byte_rate;
    return 1;
}

/* Length of one MPEG audio frame at b, or 0 if b holds no valid frame header. */
static int mpeg_frame(const unsigned char *b, int *samples, int *rate, int *chans)
{
    static const int kbps[2][3][15] = {
        { {0,32,64,96,128,160,192,224,256,288,320,352,384,416,448},
          {0,32,48,56,64,80,96,112,128,160,192,224,256,320,384},
          {0,32,40,48,56,64,80,96,112,128,160,192,224,256,320} },
        { {0,32,48,56,64,80,96,112,128,144,160,176,192,224,256},
          {0,8,16,24,32,40,48,56,64,80,96,112,128,144,160},
          {0,8,16,24,32,40,48,56,64,80,96,112,128,144,160} } };
    static const int rates[3] = { 44100, 48000, 32000 };
    int ver = b[1] >> 3 & 3, layer = 4 - (b[1] >> 1 & 3), bi = b[2] >> 4, ri = b[2] >> 2 & 3, pad = b[2] >> 1 & 1;
    if (b[0] != 0xFF || (b[1] & 0xE0) != 0xE0 || ver == 1 || layer == 4 || bi == 0 || bi == 15 || ri == 3) return 0;
    int mpeg1 = ver == 3, br = kbps[!mpeg1][layer - 1][bi] * 1000;
    *rate = rates[ri] >> (ver == 3 ? 0 : ver == 2 ? 1 : 2);
    *chans = (b[3] >> 6) == 3 ? 1 : 2;
    if (layer == 1) { *samples = 384; return (12 * br / *rate + pad) * 4; }
    *samples = layer == 3 && !mpeg1 ? 576 : 1152;
    return *samples / 8 * br / *rate + pad;
}

static int read_mpeg(Device *d, const unsigned char *b, long n)
{
    long p = 0, end = n, frames = 0;
    double total_ms = 0;
    int samples, rate, chans, len;
    if (n >= 128 && !memcmp(b + n - 128, "TAG", 3)) end = n - 128;            /* ID3v1 tag */
    if (n >= 10 && !memcmp(b, "ID3", 3))                                       /* ID3v2 tag */
        p = 10 + ((b[6] & 127) << 21 | (b[7] & 127) << 14 | (b[8] & 127) << 7 | (b[9] & 127)) + (b[5] & 16 ? 10 : 0);
    while (p + 4 <= end && !mpeg_frame(b + p, &samples, &rate, &chans)) p++;  /* first frame */
    while (p + 4 <= end && (len = mpeg_frame(b + p, &samples, &rate, &chans)) > 0 && p + len <= end) {
        if (!frames) { d->rate = rate; d->channels = chans; }
        total_ms += samples * 1000.0 / rate;
        frames++;
        p += len;
    }
    if (!frames) return 0;
    d->length_ms = total_ms;
    d->is_mpeg = 1;
    return 1;
}

/* Splits a command into words; a double-quoted word keeps its spaces. */
static int split(const char *s, char w[][1024], int max)
{
    int n = 0;
    while (*s && n < max) {
        while (isspace((unsigned char)*s)) s++;
        if (!*s) break;
        int k = 0;
        if (*s == '"') { s++; while (*s && *s != '"') { if (k < 1023) w[n][k++] = *s; s++; } if (*s) s++; }
        else while (*s && !isspace((unsigned char)*s)) { if (k < 1023) w[n][k++] = *s; s++; }
        w[n++][k] = 0;
    }
    return n;
}

static int is(const char *a, const char *b) { return strcasecmp(a, b) == 0; }

static int number(const char *s, long *v)
{
    char *e;
    *v = strtol(s, &e, 10);
    return *s && !*e;
}

/* Time in the alias's time format to milliseconds and back. */
static double to_ms(Device *d, long v) { return d->bytes_fmt ? v * 1000.0 / d->byte_rate : v; }
static long from_ms(Device *d, double ms)
{
    if (!d->bytes_fmt) return (long)(ms + 0.5);
    long bytes = (long)(ms * d->byte_rate / 1000.0);
    return d->align > 0 ? bytes / d->align * d->align : bytes;
}

static void reply(char *ret, unsigned len, const char *text)
{
    if (!ret || !len) return;
    size_t n = strlen(text);
    if (n > len) n = len;
    memcpy(ret, text, n);
    memset(ret + n, ' ', len - n);
}

static void set_format(Device *d)
{
    d->align = d->channels * d->bits / 8;
    d->byte_rate = d->rate * d->align;
}

static int open_device(char w[][1024], int n)
{
    const char *element = w[1], *alias = w[1], *type = NULL;
    for (int i = 2; i + 1 < n; i += 2) {
        if (is(w[i], "alias")) alias = w[i + 1];
        else if (is(w[i], "type")) type = w[i + 1];
        else return MCIERR_UNRECOGNIZED_KEYWORD;
    }
    if (find(alias)) return MCIERR_DUPLICATE_ALIAS;
    Device *d = NULL;
    for (int i = 0; i < MAXDEV && !d; i++) if (!devs[i].used) d = &devs[i];
    if (!d) return MCIERR_UNSUPPORTED_FUNCTION;
    Device nd = { 0 };
    nd.speed = 1000; nd.left_vol = nd.right_vol = 1000; nd.left_on = nd.right_on = 1;
    snprintf(nd.alias, sizeof nd.alias, "%s", alias);
    if (is(element, "new")) {
        if (!type || !is(type, "waveaudio")) return MCIERR_UNSUPPORTED_FUNCTION;
        nd.is_new = 1; nd.fmt_tag = 1; nd.channels = 1; nd.rate = 11025; nd.bits = 8;
        set_format(&nd);
    } else {
        for (char *p = w[1]; *p; p++) if (*p == '\\') *p = '/';
        FILE *f = fopen(element, "rb");
        if (!f) return MCIERR_FILE_NOT_FOUND;
        fseek(f, 0, SEEK_END);
        long size = ftell(f);
        unsigned char *b = malloc(size > 0 ? size : 1);
        fseek(f, 0, SEEK_SET);
        size = (long)fread(b, 1, size, f);
        fclose(f);
        int ok = read_wave(&nd, b, size) || read_mpeg(&nd, b, size);
        free(b);
        if (!ok) return MCIERR_INVALID_FILE;
    }
    nd.used = 1; nd.since = now();
    *d = nd;
    return 0;
}

static int save_device(Device *d, const char *path)
{
    if (!d->is_new) return MCIERR_UNSUPPORTED_FUNCTION;
    if (!*path) return MCIERR_MISSING_PARAMETER;
    uint32_t data = (uint32_t)(d->length_ms * d->byte_rate / 1000.0);
    if (d->align > 0) data = data / d->align * d->align;
    unsigned char h[44];
    uint32_t v[] = { 36 + data, 16, (uint32_t)d->rate, (uint32_t)d->byte_rate, data };
    memcpy(h, "RIFF", 4); memcpy(h + 4, &v[0], 4); memcpy(h + 8, "WAVEfmt ", 8); memcpy(h + 16, &v[1], 4);
    uint16_t s[] = { (uint16_t)d->fmt_tag, (uint16_t)d->channels, (uint16_t)d->align, (uint16_t)d->bits };
    memcpy(h + 20, &s[0], 2); memcpy(h + 22, &s[1], 2); memcpy(h + 24, &v[2], 4); memcpy(h + 28, &v[3], 4);
    memcpy(h + 32, &s[2], 2); memcpy(h + 34, &s[3], 2); memcpy(h + 36, "data", 4); memcpy(h + 40, &v[4], 4);
    FILE *f = fopen(path, "wb");
    if (!f) return MCIERR_FILE_WRITE;
    fwrite(h, 1, 44, f);
    unsigned char silence[4096];
    memset(silence, d->bits == 8 ? 0x80 : 0, sizeof silence);   /* 8-bit PCM is unsigned */
    for (uint32_t left = data; left > 0;) {
        size_t k = left < sizeof silence ? left : sizeof silence;
        fwrite(silence, 1, k, f);
        left -= (uint32_t)k;
    }
    return fclose(f) ? MCIERR_FILE_WRITE : 0;
}

static int status(Device *d, char w[][1024], int n, char *out)
{
    const char *item = n > 2 ? w[2] : "";
    if (is(item, "mode")) strcpy(out, mode_names[d->mode]);
    else if (is(item, "length")) sprintf(out, "%ld", from_ms(d, d->length_ms));
    else if (is(item, "position")) sprintf(out, "%ld", from_ms(d, d->pos_ms));
    else if (is(item, "speed")) sprintf(out, "%d", d->speed);
    else if (is(item, "volume")) sprintf(out, "%d", (d->left_vol + d->right_vol) / 2);
    else if (is(item, "left") && n > 3 && is(w[3], "volume")) sprintf(out, "%d", d->left_vol);
    else if (is(item, "right") && n > 3 && is(w[3], "volume")) sprintf(out, "%d", d->right_vol);
    else if (d->is_mpeg) return MCIERR_UNSUPPORTED_FUNCTION;   /* the rest is waveaudio only */
    else if (is(item, "bitspersample")) sprintf(out, "%d", d->bits);
    else if (is(item, "alignment")) sprintf(out, "%d", d->align);
    else if (is(item, "bytespersec")) sprintf(out, "%d", d->byte_rate);
    else if (is(item, "channels")) sprintf(out, "%d", d->channels);
    else if (is(item, "samplespersec")) sprintf(out, "%d", d->rate);
    else if (is(item, "format") && n > 3 && is(w[3], "tag")) {
        if (d->fmt_tag == 1) strcpy(out, "pcm"); else sprintf(out, "%d", d->fmt_tag);
    } else return MCIERR_UNRECOGNIZED_KEYWORD;
    return 0;
}

static int set(Device *d, char w[][1024], int n)
{
    long v = 0;
    const char *item = n > 2 ? w[2] : "";
    if (is(item, "time") && n > 4 && is(w[3], "format")) {
        if (is(w[4], "ms") || is(w[4], "milliseconds")) d->bytes_fmt = 0;
        else if (is(w[4], "bytes") && !d->is_mpeg) d->bytes_fmt = 1;
        else return MCIERR_BAD_TIME_FORMAT;
        return 0;
    }
    if (is(item, "audio") && n > 4) {
        int on = is(w[4], "on");
        if (!on && !is(w[4], "off")) return MCIERR_UNRECOGNIZED_KEYWORD;
        if (is(w[3], "all") || is(w[3], "left")) d->left_on = on;
        if (is(w[3], "all") || is(w[3], "right")) d->right_on = on;
        return is(w[3], "all") || is(w[3], "left") || is(w[3], "right") ? 0 : MCIERR_UNRECOGNIZED_KEYWORD;
    }
    if (n < 4) return MCIERR_MISSING_PARAMETER;
    if (!number(w[3], &v) || v < 0) return MCIERR_BAD_INTEGER;
    if (is(item, "speed")) { d->speed = (int)v; return 0; }
    if (d->is_mpeg) return MCIERR_UNSUPPORTED_FUNCTION;
    if (!d->is_new || d->mode == RECORDING) return MCIERR_UNSUPPORTED_FUNCTION;  /* a file keeps its format */
    if (is(item, "bitspersample")) { d->bits = (int)v; set_format(d); }
    else if (is(item, "channels")) { d->channels = (int)v; set_format(d); }
    else if (is(item, "samplespersec")) { d->rate = (int)v; set_format(d); }
    else if (is(item, "alignment")) d->align = (int)v;
    else if (is(item, "bytespersec")) d->byte_rate = (int)v;
    else return MCIERR_UNRECOGNIZED_KEYWORD;
    return 0;
}

static int command(char w[][1024], int n, char *out)
{
    const char *verb = w[0];
    long v;
    if (is(verb, "open")) return n < 2 ? MCIERR_MISSING_PARAMETER : open_device(w, n);
    if (is(verb, "close") && n > 1 && is(w[1], "all")) { memset(devs, 0, sizeof devs); return 0; }
    if (n < 2) return MCIERR_MISSING_PARAMETER;
    char key[1030];
    snprintf(key, sizeof key, " %.1023s ", verb);
    if (!strcasestr(" close play stop pause resume seek record save status set setaudio capability sysinfo ", key))
        return MCIERR_UNRECOGNIZED_COMMAND;
    Device *d = find(w[1]);
    if (!d) return MCIERR_INVALID_DEVICE_NAME;

    if (is(verb, "close")) { memset(d, 0, sizeof *d); return 0; }
    if (is(verb, "play")) {
        if (d->mode == RECORDING) return MCIERR_UNSUPPORTED_FUNCTION;
        double from = d->pos_ms, to = d->length_ms;
        for (int i = 2; i < n; i += 2) {
            if (i + 1 >= n || !number(w[i + 1], &v)) return MCIERR_BAD_INTEGER;
            if (is(w[i], "from")) from = to_ms(d, v);
            else if (is(w[i], "to")) to = to_ms(d, v);
            else return MCIERR_UNRECOGNIZED_KEYWORD;
        }
        if (from < 0 || from > d->length_ms || to < from || to > d->length_ms) return MCIERR_OUTOFRANGE;
        d->pos_ms = from; d->to_ms = to; d->mode = PLAYING;
        return 0;
    }
    if (is(verb, "stop")) { d->mode = STOPPED; return 0; }
    if (is(verb, "pause")) {
        if (d->mode == PLAYING || d->mode == RECORDING) { d->paused_from = d->mode; d->mode = PAUSED; }
        return 0;
    }
    if (is(verb, "resume")) { if (d->mode == PAUSED) d->mode = d->paused_from; return 0; }
    if (is(verb, "seek")) {
        if (n < 4 || !is(w[2], "to")) return MCIERR_MISSING_PARAMETER;
        double to = is(w[3], "start") ? 0 : is(w[3], "end") ? d->length_ms : -1;
        if (to < 0) { if (!number(w[3], &v)) return MCIERR_BAD_INTEGER; to = to_ms(d, v); }
        if (to > d->length_ms) return MCIERR_OUTOFRANGE;
        d->pos_ms = to; d->mode = STOPPED;
        return 0;
    }
    if (is(verb, "record")) {
        if (!d->is_new) return MCIERR_UNSUPPORTED_FUNCTION;
        d->pos_ms = d->length_ms; d->mode = RECORDING;              /* appends to what is recorded */
        return 0;
    }
    if (is(verb, "save")) return save_device(d, n > 2 ? w[2] : "");
    if (is(verb, "status")) return status(d, w, n, out);
    if (is(verb, "set")) return set(d, w, n);
    if (is(verb, "setaudio")) {
        int i = 2, left = 1, right = 1;
        if (n > 2 && is(w[2], "left")) { right = 0; i++; }
        else if (n > 2 && is(w[2], "right")) { left = 0; i++; }
        if (i + 2 >= n || !is(w[i], "volume") || !is(w[i + 1], "to")) return MCIERR_UNRECOGNIZED_KEYWORD;
        if (!number(w[i + 2], &v)) return MCIERR_BAD_INTEGER;
        if (v < 0 || v > 1000) return MCIERR_OUTOFRANGE;
        if (left) d->left_vol = (int)v;
        if (right) d->right_vol = (int)v;
        return 0;
    }
    if (is(verb, "capability")) {
        if (n > 3 && is(w[2], "device") && is(w[3], "type")) strcpy(out, d->is_mpeg ? "mpegvideo" : "waveaudio");
        else if (n > 2 && (is(w[2], "inputs") || is(w[2], "outputs"))) strcpy(out, "1");   /* one speaker, one microphone */
        else return MCIERR_UNRECOGNIZED_KEYWORD;
        return 0;
    }
    if (is(verb, "sysinfo")) {
        if (n < 3 || !is(w[2], "installname")) return MCIERR_UNRECOGNIZED_KEYWORD;
        strcpy(out, d->is_mpeg ? "mpegvideo" : "waveaudio");
        return 0;
    }
    return MCIERR_UNRECOGNIZED_COMMAND;
}

unsigned int mciSendStringA(const char *cmd, char *ret, unsigned int ret_len, void *hwnd_callback)
{
    static char w[16][1024];
    char out[256] = "";
    (void)hwnd_callback;
    if (!cmd) return MCIERR_MISSING_PARAMETER;
    int n = split(cmd, w, 16);
    if (n == 0) return MCIERR_UNRECOGNIZED_COMMAND;
    int err = command(w, n, out);
    if (!err) reply(ret, ret_len, out);
    return err;
}
