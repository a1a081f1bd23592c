/*
 * Stand-in for KERNEL32.DLL under Mono (mapped by <dllmap> in App.exe.config).
 * GetPrivateProfileStringA / WritePrivateProfileStringA: the Windows INI functions, working on
 * real INI files. Strings arrive as Mono marshals "A" strings (UTF-8) and are written as passed;
 * a value that is not UTF-8 (a file written on Windows, Shift-JIS) is read as CP932.
 * The return buffer holds Len(buffer) bytes: Mono hands a VB Declare's ByVal String to native code
 * as the UTF-8 bytes of the Space(255) buffer and copies it back (VBByRefStr).
 * Build: gcc -shared -fPIC -o libkernel32stub.so kernel32.c
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <iconv.h>

typedef struct { char **v; int n, cap; } lines_t;

/* Windows paths ("C:\..\a.ini", "/home/x/.local/share\ZALRETRA\a.ini") use '\'. */
static char *unix_path(const char *p)
{
    char *s = strdup(p), *c;
    for (c = s; *c; c++) if (*c == '\\') *c = '/';
    return s;
}

static void add_line(lines_t *l, char *s, int at)
{
    if (l->n == l->cap) { l->cap = l->cap ? l->cap * 2 : 32; l->v = realloc(l->v, l->cap * sizeof(char *)); }
    memmove(l->v + at + 1, l->v + at, (l->n - at) * sizeof(char *));
    l->v[at] = s; l->n++;
}

static void del_line(lines_t *l, int at)
{
    free(l->v[at]);
    memmove(l->v + at, l->v + at + 1, (l->n - at - 1) * sizeof(char *));
    l->n--;
}

/* Reads the file into lines without their CR/LF; returns 0 when it cannot be opened. */
static int load(const char *file, lines_t *l)
{
    char *path = unix_path(file), *buf = NULL;
    size_t cap = 0; ssize_t len;
    FILE *f = fopen(path, "rb");
    free(path);
    memset(l, 0, sizeof *l);
    if (!f) return 0;
    while ((len = getline(&buf, &cap, f)) >= 0) {
        while (len > 0 && (buf[len - 1] == '\n' || buf[len - 1] == '\r')) buf[--len] = 0;
        add_line(l, strdup(buf), l->n);
    }
    free(buf);
    fclose(f);
    return 1;
}

static int save(const char *file, lines_t *l)
{
    char *path = unix_path(file);
    FILE *f = fopen(path, "wb");
    int i;
    free(path);
    if (!f) return 0;
    for (i = 0; i < l->n; i++) fprintf(f, "%s\r\n", l->v[i]);
    return fclose(f) == 0;
}

static void release(lines_t *l)
{
    while (l->n) del_line(l, l->n - 1);
    free(l->v);
}

/* Copies s without leading/trailing blanks into a new string. */
static char *trimmed(const char *s, size_t len)
{
    char *r;
    while (len && isspace((unsigned char)*s)) { s++; len--; }
    while (len && isspace((unsigned char)s[len - 1])) len--;
    r = malloc(len + 1);
    memcpy(r, s, len); r[len] = 0;
    return r;
}

/* "[name]" line: returns 1 when it names section app (case-insensitive). */
static int is_section(const char *line, const char *app)
{
    const char *s = line, *e;
    char *name; int eq;
    while (isspace((unsigned char)*s)) s++;
    if (*s != '[') return 0;
    if (!app) return 1;
    e = strchr(++s, ']');
    name = trimmed(s, e ? (size_t)(e - s) : strlen(s));
    eq = strcasecmp(name, app) == 0;
    free(name);
    return eq;
}

/* Line index of section app's header, or -1; *end receives the index after its last line. */
static int find_section(lines_t *l, const char *app, int *end)
{
    int i, j;
    for (i = 0; i < l->n; i++) {
        if (!is_section(l->v[i], app)) continue;
        for (j = i + 1; j < l->n && !is_section(l->v[j], NULL); j++) ;
        *end = j;
        return i;
    }
    return -1;
}

/* Line index of "key=value" within [from, to), or -1. */
static int find_key(lines_t *l, int from, int to, const char *key)
{
    int i;
    for (i = from; i < to; i++) {
        char *eq = strchr(l->v[i], '='), *name;
        int hit;
        if (!eq) continue;
        name = trimmed(l->v[i], (size_t)(eq - l->v[i]));
        hit = strcasecmp(name, key) == 0;
        free(name);
        if (hit) return i;
    }
    return -1;
}

static int is_utf8(const char *s)
{
    const unsigned char *p = (const unsigned char *)s;
    while (*p) {
        int n = *p < 0x80 ? 0 : (*p & 0xE0) == 0xC0 ? 1 : (*p & 0xF0) == 0xE0 ? 2 : (*p & 0xF8) == 0xF0 ? 3 : -1;
        if (n < 0) return 0;
        for (p++; n; n--, p++) if ((*p & 0xC0) != 0x80) return 0;
    }
    return 1;
}

/* A value written by Windows in the ANSI code page (CP932) becomes UTF-8 as Mono expects. */
static char *from_ansi(char *s)
{
    size_t inleft = strlen(s), outleft = inleft * 3 + 1;
    char *out = calloc(1, outleft), *in = s, *o = out;
    iconv_t cd = iconv_open("UTF-8", "CP932");
    if (cd == (iconv_t)-1) { free(out); return s; }
    iconv(cd, &in, &inleft, &o, &outleft);
    iconv_close(cd);
    free(s);
    return out;
}

/* Copies at most size - 1 bytes, not cutting a UTF-8 character; returns the count copied. */
static unsigned int copy_out(const char *value, char *buf, unsigned int size)
{
    size_t n = strlen(value);
    if (n > size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)value[n] & 0xC0) == 0x80) n--;
    }
    memcpy(buf, value, n);
    buf[n] = 0;
    return (unsigned int)n;
}

unsigned int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    lines_t l;
    char *value = NULL;
    unsigned int n;
    int s, e, k;
    if (!buf || size == 0) return 0;
    if (!app || !key || !file) { buf[0] = 0; return 0; }
    if (load(file, &l) && (s = find_section(&l, app, &e)) >= 0 && (k = find_key(&l, s + 1, e, key)) >= 0) {
        char *eq = strchr(l.v[k], '=') + 1;
        size_t len;
        value = trimmed(eq, strlen(eq));
        len = strlen(value);
        /* Windows drops one pair of enclosing quotes. */
        if (len >= 2 && (value[0] == '"' || value[0] == '\'') && value[len - 1] == value[0]) {
            memmove(value, value + 1, len - 2);
            value[len - 2] = 0;
        }
        if (!is_utf8(value)) value = from_ansi(value);
    }
    release(&l);
    /* The default loses its trailing blanks, as on Windows. */
    if (!value) value = trimmed(def ? def : "", def ? strlen(def) : 0);
    n = copy_out(value, buf, size);
    free(value);
    return n;
}

/* key NULL deletes the section, value NULL deletes the key; nonzero on success. */
int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    lines_t l;
    int s, e, k, ok;
    char *line;
    if (!app || !file) return 0;
    load(file, &l);
    s = find_section(&l, app, &e);
    if (!key) {
        while (s >= 0 && e > s) { del_line(&l, s); e--; }
    } else {
        k = s >= 0 ? find_key(&l, s + 1, e, key) : -1;
        if (!value) {
            if (k >= 0) del_line(&l, k);
        } else {
            line = malloc(strlen(key) + strlen(value) + 2);
            sprintf(line, "%s=%s", key, value);
            if (k >= 0) {
                free(l.v[k]);
                l.v[k] = line;
            } else if (s >= 0) {
                /* New key after the section's last non-blank line. */
                while (e > s + 1 && l.v[e - 1][strspn(l.v[e - 1], " \t")] == 0) e--;
                add_line(&l, line, e);
            } else {
                char *head = malloc(strlen(app) + 3);
                sprintf(head, "[%s]", app);
                add_line(&l, head, l.n);
                add_line(&l, line, l.n);
            }
        }
    }
    ok = save(file, &l);
    release(&l);
    return ok;
}
