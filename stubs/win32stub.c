/* Stand-in for the Win32 entry points the program declares, for running under Mono off Windows:
 * KERNEL32.DLL's GetPrivateProfileStringA and WritePrivateProfileStringA (FormInfoKeeper) and
 * user32.dll's SendMessageA (Common.Layout). stubs/OBNORO.exe.config maps both DLL names here.
 * The two .ini functions read and write the file for real; SendMessageA does nothing, as
 * redrawing is the renderer's business. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *read_all(const char *path, long *n)
{
    FILE *f = fopen(path, "rb");
    char *t;
    *n = 0;
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    *n = ftell(f);
    fseek(f, 0, SEEK_SET);
    t = malloc(*n + 1);
    *n = (long)fread(t, 1, *n, f);
    fclose(f);
    return t;
}

static void trim(const char *t, long *s, long *e)
{
    while (*s < *e && isspace((unsigned char)t[*s])) (*s)++;
    while (*e > *s && isspace((unsigned char)t[*e - 1])) (*e)--;
}

static int same(const char *t, long s, long e, const char *name)
{
    return (long)strlen(name) == e - s && strncasecmp(t + s, name, e - s) == 0;
}

/* Looks for key in section app. Found: 1, with the key's line [*ls, *le) and its value [*vs, *ve).
 * *ins is where a new key of the section goes, -1 when the section is missing. */
static int find(const char *t, long n, const char *app, const char *key,
                long *ls, long *le, long *vs, long *ve, long *ins)
{
    int in = 0;
    long i = 0;
    *ins = -1;
    while (i < n) {
        long e = i, next, s, f;
        while (e < n && t[e] != '\n') e++;
        next = e < n ? e + 1 : n;
        s = i;
        f = e;
        trim(t, &s, &f);
        if (s < f && t[s] == '[') {
            long a = s + 1, b = a;
            while (b < f && t[b] != ']') b++;
            trim(t, &a, &b);
            in = same(t, a, b, app);
            if (in) *ins = next;
        } else if (in && s < f) {
            const char *eq = memchr(t + s, '=', f - s);
            *ins = next;
            if (eq) {
                long ks = s, ke = eq - t;
                trim(t, &ks, &ke);
                if (same(t, ks, ke, key)) {
                    *ls = i;
                    *le = next;
                    *vs = eq - t + 1;
                    *ve = f;
                    trim(t, vs, ve);
                    return 1;
                }
            }
        }
        i = next;
    }
    return 0;
}

unsigned int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    long n, ls, le, vs, ve, ins, len;
    char *t = read_all(file, &n);
    const char *v = def ? def : "";
    len = (long)strlen(v);
    if (t && find(t, n, app, key, &ls, &le, &vs, &ve, &ins)) {
        v = t + vs;
        len = ve - vs;
    }
    if (size == 0) len = 0;
    else {
        if (len > (long)size - 1) len = (long)size - 1;
        memcpy(buf, v, len);
        buf[len] = 0;
    }
    free(t);
    return (unsigned int)len;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *val, const char *file)
{
    long n, ls, le, vs, ve, ins, at;
    char *t = read_all(file, &n);
    int found = t && find(t, n, app, key, &ls, &le, &vs, &ve, &ins);
    FILE *f = fopen(file, "wb");
    if (!f) {
        free(t);
        return 0;
    }
    if (!t) ins = -1;
    at = found ? ls : ins >= 0 ? ins : n;
    if (t) fwrite(t, 1, at, f);
    if (at > 0 && t[at - 1] != '\n') fputs("\r\n", f);
    if (!found && ins < 0) fprintf(f, "[%s]\r\n", app);
    fprintf(f, "%s=%s\r\n", key, val);
    if (t) fwrite(t + (found ? le : at), 1, n - (found ? le : at), f);
    fclose(f);
    free(t);
    return 1;
}

int SendMessageA(void *hWnd, int wMsg, void *wParam, void **lParam)
{
    return 0;
}
