/*
 * Stand-in for kernel32's GetPrivateProfileStringA and WritePrivateProfileStringA.
 *
 * mdl1's ReadIni and WriteIni declare these two Windows calls (Lib "kernel32"); they don't exist off Windows.
 * This library gives them on ordinary INI files, and the program's .config maps kernel32 to it with
 * Mono's <dllmap dll="kernel32" target="libkernel32stub.so"/>. Built by FreeScheduler.vbproj with cc.
 *
 * Mono hands ANSI strings over as UTF-8, and copies the caller's ByVal String buffer back after the call,
 * so the file is kept in UTF-8 and the returned count is in UTF-16 characters, the count ReadIni's Left() takes.
 * Mono copies back every such argument, the input ones too, as UTF-8 of as many bytes as the string has
 * characters; a Hangul argument would end inside a character there and throw, so on leaving, the input
 * buffers are cut to whole characters within that length (ReadIni and WriteIni don't use them afterwards).
 * A path with backslashes (the program's "...\fschedset.ini") is taken with slashes, as MONO_IOMAP does.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct { char **v; int n, cap; } lines_t;

static void add_line(lines_t *l, const char *s, size_t len)
{
    if (l->n == l->cap) {
        l->cap = l->cap ? l->cap * 2 : 32;
        l->v = realloc(l->v, l->cap * sizeof(char *));
    }
    l->v[l->n] = malloc(len + 1);
    memcpy(l->v[l->n], s, len);
    l->v[l->n][len] = 0;
    l->n++;
}

static void free_lines(lines_t *l)
{
    for (int i = 0; i < l->n; i++) free(l->v[i]);
    free(l->v);
}

static char *unix_path(const char *p)
{
    char *s = strdup(p);
    for (char *c = s; *c; c++) if (*c == '\\') *c = '/';
    return s;
}

/* Reads the file into lines without their line ends; 0 if it can't be opened. */
static int read_lines(const char *path, lines_t *l)
{
    FILE *f = fopen(path, "rb");
    if (!f) return 0;
    char *buf = NULL; size_t len = 0, cap = 0; int c;
    while ((c = fgetc(f)) != EOF) {
        if (len + 1 >= cap) { cap = cap ? cap * 2 : 4096; buf = realloc(buf, cap); }
        buf[len++] = (char)c;
    }
    fclose(f);
    size_t start = 0;
    if (len >= 3 && (unsigned char)buf[0] == 0xEF && (unsigned char)buf[1] == 0xBB && (unsigned char)buf[2] == 0xBF)
        start = 3;
    for (size_t i = start; i <= len; i++) {
        if (i == len || buf[i] == '\n') {
            size_t e = i;
            if (e > start && buf[e - 1] == '\r') e--;
            if (i < len || e > start) add_line(l, buf + start, e - start);
            start = i + 1;
        }
    }
    free(buf);
    return 1;
}

static int write_lines(const char *path, lines_t *l)
{
    FILE *f = fopen(path, "wb");
    if (!f) return 0;
    for (int i = 0; i < l->n; i++) fprintf(f, "%s\r\n", l->v[i]);
    return fclose(f) == 0;
}

/* Start and length of s without leading and trailing blanks. */
static const char *trim(const char *s, size_t len, size_t *outlen)
{
    while (len && (*s == ' ' || *s == '\t')) { s++; len--; }
    while (len && (s[len - 1] == ' ' || s[len - 1] == '\t')) len--;
    *outlen = len;
    return s;
}

/* If the line is "[name]", whether name is this section. */
static int is_section(const char *line, const char *section, int *matches)
{
    size_t len; const char *s = trim(line, strlen(line), &len);
    if (len < 2 || s[0] != '[') return 0;
    const char *e = memchr(s, ']', len);
    if (!e) return 0;
    size_t nlen; const char *n = trim(s + 1, (size_t)(e - s - 1), &nlen);
    *matches = section && nlen == strlen(section) && strncasecmp(n, section, nlen) == 0;
    return 1;
}

/* If the line is "key=value" with this key, the value's start and length. */
static int is_key(const char *line, const char *key, const char **val, size_t *vlen)
{
    const char *eq = strchr(line, '=');
    if (!eq) return 0;
    size_t klen; const char *k = trim(line, (size_t)(eq - line), &klen);
    if (klen != strlen(key) || strncasecmp(k, key, klen) != 0) return 0;
    *val = trim(eq + 1, strlen(eq + 1), vlen);
    return 1;
}

/* Line range [first, end) of the section's body, first = -1 if the section is absent. */
static void find_section(lines_t *l, const char *section, int *first, int *end)
{
    *first = -1; *end = l->n;
    for (int i = 0; i < l->n; i++) {
        int m;
        if (!is_section(l->v[i], section, &m)) continue;
        if (*first >= 0) { *end = i; return; }
        if (m) *first = i + 1;
    }
}

/* UTF-16 characters in n bytes of UTF-8. */
static int utf16_count(const char *s, size_t n)
{
    int count = 0;
    for (size_t i = 0; i < n; i++) {
        unsigned char c = (unsigned char)s[i];
        if ((c & 0xC0) != 0x80) count += (c >= 0xF0) ? 2 : 1;
    }
    return count;
}

/* Leaves s so that its first (UTF-16 count) bytes, which Mono reads back, are whole UTF-8 characters. */
static void fit_copy_back(const char *cs)
{
    char *s = (char *)cs;
    if (!s) return;
    size_t n = (size_t)utf16_count(s, strlen(s));
    size_t b = n;
    while (b && ((unsigned char)s[b] & 0xC0) == 0x80) b--;
    memset(s + b, 0, n - b);
}

int GetPrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpDefault,
                             char *lpReturnedString, int nSize, const char *lpFileName)
{
    const char *val = NULL; size_t vlen = 0;
    lines_t l = {0};
    char *path = unix_path(lpFileName);

    if (lpAppName && lpKeyName && read_lines(path, &l)) {
        int first, end;
        find_section(&l, lpAppName, &first, &end);
        for (int i = first; first >= 0 && i < end; i++) {
            if (is_key(l.v[i], lpKeyName, &val, &vlen)) {
                if (vlen >= 2 && (val[0] == '"' || val[0] == '\'') && val[vlen - 1] == val[0]) { val++; vlen -= 2; }
                break;
            }
        }
    }
    if (!val) {
        val = lpDefault ? lpDefault : "";
        vlen = strlen(val);
        while (vlen && val[vlen - 1] == ' ') vlen--;
    }
    if (vlen > (size_t)nSize - 1) {
        vlen = (size_t)nSize - 1;
        while (vlen && ((unsigned char)val[vlen] & 0xC0) == 0x80) vlen--;   /* not inside a character */
    }
    memmove(lpReturnedString, val, vlen);
    lpReturnedString[vlen] = 0;
    int count = utf16_count(val, vlen);
    free_lines(&l);
    free(path);
    fit_copy_back(lpAppName); fit_copy_back(lpKeyName); fit_copy_back(lpDefault); fit_copy_back(lpFileName);
    return count;
}

int WritePrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpString, const char *lpFileName)
{
    if (!lpAppName || !lpFileName) return 0;
    lines_t l = {0};
    char *path = unix_path(lpFileName);
    read_lines(path, &l);

    int first, end;
    find_section(&l, lpAppName, &first, &end);
    if (!lpKeyName) {                                  /* no key: the section goes */
        if (first >= 0) {
            for (int i = first - 1; i < end; i++) free(l.v[i]);
            memmove(l.v + first - 1, l.v + end, (l.n - end) * sizeof(char *));
            l.n -= end - first + 1;
        }
    } else {
        int at = -1;
        for (int i = first; first >= 0 && i < end; i++) {
            const char *v; size_t vl;
            if (is_key(l.v[i], lpKeyName, &v, &vl)) { at = i; break; }
        }
        if (!lpString) {                               /* no value: the key goes */
            if (at >= 0) {
                free(l.v[at]);
                memmove(l.v + at, l.v + at + 1, (l.n - at - 1) * sizeof(char *));
                l.n--;
            }
        } else {
            size_t len = strlen(lpKeyName) + strlen(lpString) + 2;
            char *line = malloc(len);
            snprintf(line, len, "%s=%s", lpKeyName, lpString);
            if (at >= 0) {
                free(l.v[at]);
                l.v[at] = line;
            } else {
                if (first < 0) {                       /* a new section at the end */
                    size_t sl = strlen(lpAppName) + 3;
                    char *sec = malloc(sl);
                    snprintf(sec, sl, "[%s]", lpAppName);
                    add_line(&l, sec, strlen(sec));
                    free(sec);
                    first = end = l.n;
                }
                while (end > first && l.v[end - 1][0] == 0) end--;   /* after the section's last entry */
                add_line(&l, "", 0);                   /* room for one more line */
                free(l.v[l.n - 1]);
                memmove(l.v + end + 1, l.v + end, (l.n - 1 - end) * sizeof(char *));
                l.v[end] = line;
            }
        }
    }
    int ok = write_lines(path, &l);
    free_lines(&l);
    free(path);
    fit_copy_back(lpAppName); fit_copy_back(lpKeyName); fit_copy_back(lpString); fit_copy_back(lpFileName);
    return ok;
}
