/* profile.c - stand-in for the five Windows kernel32 private-profile (INI) functions that
 * clsInifile calls (GetPrivateProfileSectionA, GetPrivateProfileSectionNamesA,
 * GetPrivateProfileStringA, WritePrivateProfileSectionA, WritePrivateProfileStringA), for
 * running under Mono on Linux, where the exe's .config maps kernel32.dll to this library
 * (dllmap). Own code, written from its callers and the documented Windows behaviour.
 * Build: gcc -shared -fPIC -O2 -o libkernel32profile.so profile.c
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* The file's lines (line ends removed), pointing into buf. */
typedef struct { char *buf; char **line; int n; int bom; long size; } Ini;

static void ini_free(Ini *f) { free(f->buf); free(f->line); }

/* Opens a file whose path may use Windows' "\" separator, as on Windows. */
static FILE *open_path(const char *file, const char *mode)
{
    char path[4096], *p;
    if (strlen(file) >= sizeof path) return NULL;
    for (strcpy(path, file), p = path; *p; p++) if (*p == '\\') *p = '/';
    return fopen(path, mode);
}

/* Reads the whole file; a missing file gives no lines. Returns 0 on a read error. */
static int ini_load(Ini *f, const char *file)
{
    FILE *fp = open_path(file, "rb");
    char *p;
    long i, lines = 1;

    memset(f, 0, sizeof *f);
    if (!fp) return 1;
    fseek(fp, 0, SEEK_END);
    f->size = ftell(fp);
    rewind(fp);
    f->buf = malloc(f->size + 1);
    if (f->size < 0 || !f->buf || fread(f->buf, 1, f->size, fp) != (size_t)f->size) {
        fclose(fp); ini_free(f); return 0;
    }
    fclose(fp);
    f->buf[f->size] = 0;
    for (i = 0; i < f->size; i++) lines += f->buf[i] == '\n';
    if (!(f->line = malloc(lines * sizeof *f->line))) { ini_free(f); return 0; }
    f->bom = f->size >= 3 && !memcmp(f->buf, "\xEF\xBB\xBF", 3);
    for (p = f->buf + 3 * f->bom; *p; ) {
        char *e = p + strcspn(p, "\n"), *next = *e ? e + 1 : e;
        if (e > p && e[-1] == '\r') e--;
        *e = 0;
        f->line[f->n++] = p;
        p = next;
    }
    return 1;
}

/* Start of s (n bytes long) without surrounding blanks; *len gets the trimmed length. */
static const char *trim(const char *s, size_t n, size_t *len)
{
    while (n && (*s == ' ' || *s == '\t')) s++, n--;
    while (n && (s[n - 1] == ' ' || s[n - 1] == '\t')) n--;
    *len = n;
    return s;
}

/* Compares a (n bytes) with the string b, ignoring ASCII case. */
static int same(const char *a, size_t n, const char *b)
{
    for (; n; n--, a++, b++) {
        int x = (unsigned char)*a, y = (unsigned char)*b;
        if (x >= 'A' && x <= 'Z') x += 32;
        if (y >= 'A' && y <= 'Z') y += 32;
        if (!y || x != y) return 0;
    }
    return !*b;
}

/* Name of a "[name]" line, or NULL. */
static const char *header(const char *line, size_t *len)
{
    size_t n;
    const char *s = trim(line, strlen(line), &n);
    return n && *s == '[' ? trim(s + 1, strcspn(s + 1, "]"), len) : NULL;
}

/* Key of a "key=value" line that is no comment, or NULL; *val gets the text after '='. */
static const char *keyval(const char *line, size_t *klen, const char **val)
{
    size_t n;
    const char *s = trim(line, strlen(line), &n), *eq = memchr(s, '=', n);
    if (!eq || *s == ';') return NULL;
    *val = eq + 1;
    return trim(s, eq - s, klen);
}

/* Header line of section app or -1; *last gets the line after its last non-blank line,
 * *next the next section's header (or the line count). */
static int find(const Ini *f, const char *app, int *last, int *next)
{
    int i, s = -1;
    size_t n;
    const char *h;

    for (i = 0; i < f->n; i++) {
        if ((h = header(f->line[i], &n))) {
            if (s >= 0) break;
            if (same(h, n, app)) *last = (s = i) + 1;
        } else if (s >= 0 && f->line[i][strspn(f->line[i], " \t")])
            *last = i + 1;
    }
    *next = i;
    return s;
}

/* First line in [from, to) holding key, or to. */
static int find_key(const Ini *f, int from, int to, const char *key, const char **val)
{
    size_t n;
    const char *k;
    for (; from < to; from++)
        if ((k = keyval(f->line[from], &n, val)) && same(k, n, key)) break;
    return from;
}

/* Copies at most size-1 bytes of s without cutting a UTF-8 sequence; returns the count. */
static int copy(char *buf, int size, const char *s, size_t n)
{
    if (size <= 0) return 0;
    if (n > (size_t)size - 1)
        for (n = size - 1; n && ((unsigned char)s[n] & 0xC0) == 0x80; ) n--;
    memcpy(buf, s, n);
    buf[n] = 0;
    return (int)n;
}

/* Puts a "a\0b\0" list (len bytes) and a closing NUL into buf; too small gives size-2. */
static int put_list(char *buf, int size, const char *list, size_t len)
{
    if (size < 2) return size == 1 ? (buf[0] = 0) : 0;
    if (len < (size_t)size) { memcpy(buf, list, len); buf[len] = 0; return (int)len; }
    memset(buf, 0, size);
    copy(buf, size - 1, list, len);
    return size - 2;
}

/* Rewrites the file: lines before from, then [sec], key=val and the list entries, then the
 * lines from to on, all with CRLF. */
static int save(const char *file, const Ini *f, int from, int to, const char *sec,
                const char *key, const char *val, const char *list)
{
    FILE *fp = open_path(file, "wb");
    int i;

    if (!fp) return 0;
    if (f->bom) fputs("\xEF\xBB\xBF", fp);
    for (i = 0; i < from; i++) fprintf(fp, "%s\r\n", f->line[i]);
    if (sec) fprintf(fp, "[%s]\r\n", sec);
    if (key && val) fprintf(fp, "%s=%s\r\n", key, val);
    for (; list && *list; list += strlen(list) + 1) fprintf(fp, "%s\r\n", list);
    for (i = to; i < f->n; i++) fprintf(fp, "%s\r\n", f->line[i]);
    return fclose(fp) == 0;
}

int GetPrivateProfileSectionA(const char *app, char *buf, int size, const char *file)
{
    Ini f;
    int i, s, last, next, r;
    size_t len = 0, n;
    const char *t, *k, *v;
    char *list;

    if (!ini_load(&f, file)) return put_list(buf, size, "", 0);
    list = malloc(f.size + 2);
    s = app && list ? find(&f, app, &last, &next) : -1;
    for (i = s + 1; s >= 0 && i < last; i++) {
        t = trim(f.line[i], strlen(f.line[i]), &n);
        if (!n || *t == ';') continue;
        if ((k = keyval(f.line[i], &n, &v))) {
            memcpy(list + len, k, n);
            list[len + n] = '=';
            len += n + 1;
            t = trim(v, strlen(v), &n);
        }
        memcpy(list + len, t, n);
        len += n;
        list[len++] = 0;
    }
    r = put_list(buf, size, list ? list : "", len);
    free(list);
    ini_free(&f);
    return r;
}

int GetPrivateProfileSectionNamesA(char *buf, int size, const char *file)
{
    Ini f;
    int i, r;
    size_t len = 0, n;
    const char *h;
    char *list;

    if (!ini_load(&f, file)) return put_list(buf, size, "", 0);
    list = malloc(f.size + 2);
    for (i = 0; list && i < f.n; i++)
        if ((h = header(f.line[i], &n))) {
            memcpy(list + len, h, n);
            len += n;
            list[len++] = 0;
        }
    r = put_list(buf, size, list ? list : "", len);
    free(list);
    ini_free(&f);
    return r;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *buf,
                             int size, const char *file)
{
    Ini f;
    int s, last, next, r = -1;
    size_t n;
    const char *v;

    if (app && key && ini_load(&f, file)) {
        if ((s = find(&f, app, &last, &next)) >= 0 && find_key(&f, s + 1, last, key, &v) < last) {
            v = trim(v, strlen(v), &n);
            if (n >= 2 && (*v == '"' || *v == '\'') && v[n - 1] == *v) v++, n -= 2;
            r = copy(buf, size, v, n);
        }
        ini_free(&f);
    }
    if (!def) def = "";
    return r < 0 ? copy(buf, size, def, strlen(def)) : r;
}

long WritePrivateProfileSectionA(const char *app, const char *str, const char *file)
{
    Ini f;
    int s, last, next;
    long r;

    if (!app || !ini_load(&f, file)) return 0;
    s = find(&f, app, &last, &next);
    if (!str) r = s < 0 || save(file, &f, s, next, NULL, NULL, NULL, NULL);
    else if (s < 0) r = save(file, &f, f.n, f.n, app, NULL, NULL, str);
    else r = save(file, &f, s + 1, last, NULL, NULL, NULL, str);
    ini_free(&f);
    return r;
}

long WritePrivateProfileStringA(const char *app, const char *key, const char *str,
                                const char *file)
{
    Ini f;
    int s, i, last, next;
    long r;
    const char *v;

    if (!app || !ini_load(&f, file)) return 0;
    s = find(&f, app, &last, &next);
    if (!key) r = s < 0 || save(file, &f, s, next, NULL, NULL, NULL, NULL);
    else if (s < 0) r = !str || save(file, &f, f.n, f.n, app, key, str, NULL);
    else if ((i = find_key(&f, s + 1, last, key, &v)) < last)
        r = save(file, &f, i, i + 1, NULL, key, str, NULL);
    else r = !str || save(file, &f, last, last, NULL, key, str, NULL);
    ini_free(&f);
    return r;
}
