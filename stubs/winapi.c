/*
 * Stand-in for the Windows DLLs that the program declares (KERNEL32.DLL, gdi32, user32), which
 * these machines don't have. src/App.config maps the three names to this library.
 *
 * - kernel32: GetPrivateProfileStringA and WritePrivateProfileStringA really read and write INI
 *   files ([section] lines, key=value lines). A backslash in the path is a path separator.
 * - gdi32 and user32 are Windows' renderer and window manager, which are not rebuilt here: regions
 *   get handles and the calls report success, no window is ever under the cursor, and capture and
 *   messages do nothing.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

typedef struct { int x; int y; } POINT;

/* ---- kernel32: INI files ---- */

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

/* Reads the whole file, or returns NULL when it can't be opened. */
static char *read_file(const char *path)
{
    char *p = unix_path(path), *text = NULL;
    FILE *f = fopen(p, "rb");
    long n;
    free(p);
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = malloc(n + 1);
    n = (long)fread(text, 1, n, f);
    text[n] = '\0';
    fclose(f);
    return text;
}

/* Start and end of s without surrounding blanks, as a length. */
static const char *trim(const char *s, const char *end, size_t *len)
{
    while (s < end && isspace((unsigned char)*s)) s++;
    while (end > s && isspace((unsigned char)end[-1])) end--;
    *len = (size_t)(end - s);
    return s;
}

static int same(const char *s, size_t len, const char *name)
{
    return strlen(name) == len && strncasecmp(s, name, len) == 0;
}

/*
 * Finds key in section. Sets *line and *line_end to the key's whole line, or, when the key is
 * missing but the section is there, both to where a new line for it goes; both stay NULL when
 * the section is missing. Returns the value's start (length in *vlen), or NULL when the key is
 * missing.
 */
static const char *find_key(const char *text, const char *section, const char *key,
                            const char **line, const char **line_end, size_t *vlen)
{
    const char *s = text, *e, *t;
    size_t len;
    int in_section = 0;
    while (*s) {
        e = strchr(s, '\n');
        if (!e) e = s + strlen(s);
        t = trim(s, e, &len);
        if (len && t[0] == '[') {
            if (in_section) return NULL;
            in_section = len >= 2 && t[len - 1] == ']' && same(t + 1, len - 2, section);
        } else if (in_section) {
            const char *eq = memchr(t, '=', len);
            size_t klen;
            const char *k = eq ? trim(t, eq, &klen) : NULL;
            if (k && same(k, klen, key)) {
                *line = s;
                *line_end = *e ? e + 1 : e;
                return trim(eq + 1, t + len, vlen);
            }
        }
        s = *e ? e + 1 : e;
        if (in_section && len) *line = *line_end = s;
    }
    return NULL;
}

unsigned int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    char *text = read_file(file);
    const char *value = def ? def : "", *line = NULL, *line_end = NULL, *found = NULL;
    size_t len = strlen(value);
    if (size == 0) { free(text); return 0; }
    if (text) found = find_key(text, app, key, &line, &line_end, &len);
    if (found) value = found;
    if (len > size - 1) len = size - 1;
    memcpy(buf, value, len);
    buf[len] = '\0';
    free(text);
    return (unsigned int)len;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *str, const char *file)
{
    char *text = read_file(file), *p;
    const char *line = NULL, *line_end = NULL;
    size_t vlen;
    FILE *f;
    if (!text) text = strdup("");
    find_key(text, app, key, &line, &line_end, &vlen);
    p = unix_path(file);
    f = fopen(p, "wb");
    free(p);
    if (!f) { free(text); return 0; }
    if (line) {
        fwrite(text, 1, (size_t)(line - text), f);
        if (line > text && line[-1] != '\n') fputs("\n", f);
        fprintf(f, "%s=%s\n", key, str);
        fputs(line_end, f);
    } else {
        fputs(text, f);
        if (*text && text[strlen(text) - 1] != '\n') fputs("\n", f);
        fprintf(f, "[%s]\n%s=%s\n", app, key, str);
    }
    fclose(f);
    free(text);
    return 1;
}

/* ---- gdi32: regions ---- */

static int next_region = 1;

int CreateRectRgn(int x1, int y1, int x2, int y2) { return next_region++; }
int CombineRgn(int dest, int src1, int src2, int mode) { return 3; /* COMPLEXREGION */ }
int DeleteObject(int handle) { return 1; }

/* ---- user32: windows ---- */

int SetWindowRgn(int hwnd, int region, int redraw) { return 1; }
int WindowFromPoint(int x, int y) { return 0; }
int GetCursorPos(POINT *point) { point->x = 0; point->y = 0; return 1; }
int ReleaseCapture(void) { return 1; }
int SendMessageA(int hwnd, int msg, int wparam, int lparam) { return 0; }
