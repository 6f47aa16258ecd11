/*
 * Stand-in for the Windows kernel32 library (this machine has none), built as libkernel32.so and
 * placed beside RT2Editor.exe. It holds only the calls the editor makes, doing the real work:
 * the three INI calls on a real INI text file, and OpenProcess / CloseHandle / ReadProcessMemory /
 * WriteProcessMemory on the process with that id. Strings arrive as UTF-16 (mWin32 marks them
 * LPWStr) and are kept in the file as UTF-8; a "\" in a path is read as "/".
 */
#define _GNU_SOURCE
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>
#include <signal.h>
#include <sys/types.h>
#include <sys/uio.h>

typedef uint16_t wchar16;

static char *utf8(const wchar16 *w)
{
    size_t n = 0, i = 0;
    if (!w) return NULL;
    while (w[n]) n++;
    char *s = malloc(n * 3 + 1), *p = s;
    for (; i < n; i++) {
        uint32_t c = w[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < n) c = 0x10000 + ((c - 0xD800) << 10) + (w[++i] - 0xDC00);
        if (c < 0x80) *p++ = c;
        else if (c < 0x800) { *p++ = 0xC0 | c >> 6; *p++ = 0x80 | (c & 0x3F); }
        else if (c < 0x10000) { *p++ = 0xE0 | c >> 12; *p++ = 0x80 | (c >> 6 & 0x3F); *p++ = 0x80 | (c & 0x3F); }
        else { *p++ = 0xF0 | c >> 18; *p++ = 0x80 | (c >> 12 & 0x3F); *p++ = 0x80 | (c >> 6 & 0x3F); *p++ = 0x80 | (c & 0x3F); }
    }
    *p = 0;
    return s;
}

/* Copies UTF-8 s into w as UTF-16, at most size-1 units and a terminating 0; returns the count. */
static int utf16(const char *s, wchar16 *w, int size)
{
    const unsigned char *p = (const unsigned char *)s;
    int n = 0;
    if (size <= 0) return 0;
    while (*p && n < size - 1) {
        uint32_t c = *p++;
        if (c >= 0xF0) { c = (c & 7) << 18; c |= (*p++ & 0x3F) << 12; c |= (*p++ & 0x3F) << 6; c |= *p++ & 0x3F; }
        else if (c >= 0xE0) { c = (c & 0xF) << 12; c |= (*p++ & 0x3F) << 6; c |= *p++ & 0x3F; }
        else if (c >= 0xC0) { c = (c & 0x1F) << 6; c |= *p++ & 0x3F; }
        if (c >= 0x10000) {
            if (n + 2 > size - 1) break;
            c -= 0x10000; w[n++] = 0xD800 + (c >> 10); w[n++] = 0xDC00 + (c & 0x3FF);
        } else w[n++] = c;
    }
    w[n] = 0;
    return n;
}

static char *path(const wchar16 *file)
{
    char *s = utf8(file);
    for (char *p = s; *p; p++) if (*p == '\\') *p = '/';
    return s;
}

static char *trim(char *s)
{
    char *e;
    while (*s == ' ' || *s == '\t') s++;
    e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n')) *--e = 0;
    return s;
}

/* The file's lines, each without its line end; NULL when the file cannot be read. */
static char **read_lines(const char *name, int *count)
{
    FILE *f = fopen(name, "rb");
    char **lines = NULL, buf[4096];
    int n = 0;
    if (!f) return NULL;
    while (fgets(buf, sizeof buf, f)) {
        lines = realloc(lines, sizeof(char *) * (n + 1));
        buf[strcspn(buf, "\r\n")] = 0;
        lines[n++] = strdup(buf);
    }
    fclose(f);
    *count = n;
    if (!lines) lines = malloc(sizeof(char *));
    return lines;
}

/* Index of the line of section app (or -1), and through *end the line after that section. */
static int find_section(char **lines, int n, const char *app, int *end)
{
    int i, at = -1;
    for (i = 0; i < n; i++) {
        char *l = trim(lines[i]);
        if (*l == '[') {
            if (at >= 0) break;
            char *r = strchr(l, ']');
            if (r && (size_t)(r - l - 1) == strlen(app) && strncasecmp(l + 1, app, r - l - 1) == 0) at = i;
        }
    }
    *end = i;
    return at;
}

static int find_key(char **lines, int from, int to, const char *key)
{
    for (int i = from; i < to; i++) {
        char *eq = strchr(lines[i], '=');
        if (!eq || *trim(lines[i]) == ';') continue;
        char name[4096];
        size_t l = eq - lines[i];
        if (l >= sizeof name) continue;
        memcpy(name, lines[i], l); name[l] = 0;
        if (strcasecmp(trim(name), key) == 0) return i;
    }
    return -1;
}

/* The value of key in section app, or NULL; the caller frees it. */
static char *lookup(const char *file, const char *app, const char *key)
{
    int n = 0, end, at, k;
    char **lines = read_lines(file, &n), *v = NULL;
    if (!lines) return NULL;
    at = find_section(lines, n, app, &end);
    if (at >= 0 && (k = find_key(lines, at + 1, end, key)) >= 0) v = strdup(trim(strchr(lines[k], '=') + 1));
    for (int i = 0; i < n; i++) free(lines[i]);
    free(lines);
    return v;
}

int GetPrivateProfileInt(const wchar16 *app, const wchar16 *key, int def, const wchar16 *file)
{
    char *a = utf8(app), *k = utf8(key), *f = path(file), *v = lookup(f, a, k);
    int r = v ? (int)strtol(v, NULL, 10) : def;
    free(a); free(k); free(f); free(v);
    return r;
}

int GetPrivateProfileString(const wchar16 *app, const wchar16 *key, const wchar16 *def, wchar16 *buf, int size, const wchar16 *file)
{
    char *a = utf8(app), *k = utf8(key), *f = path(file), *v = lookup(f, a, k), *d = utf8(def);
    int r = utf16(v ? v : (d ? d : ""), buf, size);
    free(a); free(k); free(f); free(v); free(d);
    return r;
}

int WritePrivateProfileString(const wchar16 *app, const wchar16 *key, const wchar16 *str, const wchar16 *file)
{
    char *a = utf8(app), *k = utf8(key), *s = utf8(str), *f = path(file), line[8192];
    int n = 0, end, at, i, kl = -1, ok = 0;
    char **lines = read_lines(f, &n);
    FILE *o;
    if (!lines) { lines = malloc(sizeof(char *)); n = 0; }
    at = find_section(lines, n, a, &end);
    if (at >= 0) kl = find_key(lines, at + 1, end, k);
    snprintf(line, sizeof line, "%s=%s", k, s ? s : "");
    if ((o = fopen(f, "wb"))) {
        for (i = 0; i < n; i++) {
            if (i == kl) { if (s) fprintf(o, "%s\r\n", line); continue; }
            if (at >= 0 && kl < 0 && s && i == end) {
                /* a new key goes at the end of its section */
                fprintf(o, "%s\r\n", line); kl = -2;
            }
            fprintf(o, "%s\r\n", lines[i]);
        }
        if (s && at >= 0 && kl == -1) fprintf(o, "%s\r\n", line);
        if (s && at < 0) fprintf(o, "[%s]\r\n%s\r\n", a, line);
        ok = fclose(o) == 0;
    }
    for (i = 0; i < n; i++) free(lines[i]);
    free(lines); free(a); free(k); free(s); free(f);
    return ok;
}

/* The handle is the process id itself; 0 (NULL) when no such process exists. */
intptr_t OpenProcess(int access, int inherit, int pid)
{
    (void)access; (void)inherit;
    return pid > 0 && kill(pid, 0) == 0 ? pid : 0;
}

int CloseHandle(intptr_t h)
{
    return h != 0;
}

static int copy(intptr_t h, int address, void *buf, int size, int *done, int write)
{
    struct iovec local = { buf, (size_t)size }, remote = { (void *)(uintptr_t)(uint32_t)address, (size_t)size };
    ssize_t r = h && size > 0 ? (write ? process_vm_writev : process_vm_readv)((pid_t)h, &local, 1, &remote, 1, 0) : -1;
    if (done) *done = r > 0 ? (int)r : 0;
    return r == size;
}

int ReadProcessMemory(intptr_t h, int address, void *buf, int size, int *read)
{
    return copy(h, address, buf, size, read, 0);
}

int WriteProcessMemory(intptr_t h, int address, void *buf, int size, int *written)
{
    return copy(h, address, buf, size, written, 1);
}
