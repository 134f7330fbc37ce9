/*
 * Stand-in for the Windows API calls the two programs make through DllImport/Declare and that
 * Mono has no library for (user32, gdi32's region and blit calls, kernel32's INI read and short
 * path, imm32). The programs' App.config maps those names to this library (<dllmap>).
 *
 * What the callers need on this system: GetPrivateProfileStringA reads the INI file (sections
 * and keys compared without case, as Windows does); GetShortPathNameA hands the path back; the
 * caret, region, hot-key, window and IME calls are cosmetic here and do nothing (they answer
 * "no region"/"not done" where a result is read).
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* user32 */
int HideCaret(void *hwnd) { return 1; }
int ShowCaret(void *hwnd) { return 1; }
int SetCaretPos(int x, int y) { return 1; }
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk) { return 1; }
int SetWindowRgn(long hwnd, long hrgn, int redraw) { return 1; }
int PrintWindow(void *hwnd, void *hdc, unsigned int flags) { return 0; }
void SwitchToThisWindow(void *hwnd, int alt_tab) { }
void *SendMessage(void *hwnd, int msg, void *wparam, void *lparam) { return 0; }

/* gdi32 */
long CreateRoundRectRgn(int x1, int y1, int x2, int y2, int w, int h) { return 0; }
int BitBlt(void *hdc, int x, int y, int cx, int cy, void *src, int x1, int y1, unsigned int rop) { return 0; }

/* imm32 */
void *ImmGetContext(void *hwnd) { return 0; }
int ImmReleaseContext(void *hwnd, void *himc) { return 1; }
int ImmGetOpenStatus(void *himc) { return 0; }
int ImmGetCompositionString(void *himc, unsigned int index, void *buf, unsigned int len) { return 0; }

/* A Windows path as this system spells it: backslashes become slashes, a drive letter goes. */
static void local_path(char *dst, size_t n, const char *src)
{
    size_t i;
    if (src[0] != '\0' && src[1] == ':')
        src += 2;
    for (i = 0; i + 1 < n && src[i] != '\0'; i++)
        dst[i] = src[i] == '\\' ? '/' : src[i];
    dst[i] = '\0';
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s))
        s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1]))
        *--e = '\0';
    return s;
}

/* Appends item and its terminator to a double-NUL list; returns the new length. */
static unsigned int add_item(char *out, unsigned int size, unsigned int len, const char *item)
{
    size_t n = strlen(item);
    if (size < 2 || len + 2 > size)
        return len;
    if (len + n + 2 > size)
        n = size - len - 2;
    memcpy(out + len, item, n);
    len += (unsigned int)n;
    out[len++] = '\0';
    out[len] = '\0';
    return len;
}

unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *out, unsigned int size, const char *file)
{
    char path[4096], line[4096], cur[1024] = "";
    FILE *f;
    unsigned int len = 0;
    int found = 0;

    if (out == NULL || size == 0)
        return 0;
    out[0] = '\0';
    if (size > 1)
        out[1] = '\0';
    local_path(path, sizeof path, file != NULL ? file : "");
    f = fopen(path, "r");
    if (f != NULL) {
        while (fgets(line, sizeof line, f) != NULL) {
            char *s = trim(line), *eq;
            if (*s == ';' || *s == '\0')
                continue;
            if (*s == '[') {
                char *end = strchr(s, ']');
                if (end != NULL)
                    *end = '\0';
                snprintf(cur, sizeof cur, "%s", trim(s + 1));
                if (section == NULL)
                    len = add_item(out, size, len, cur);
                continue;
            }
            if (section == NULL || strcasecmp(cur, section) != 0)
                continue;
            eq = strchr(s, '=');
            if (eq == NULL)
                continue;
            *eq = '\0';
            if (key == NULL) {
                len = add_item(out, size, len, trim(s));
            } else if (strcasecmp(trim(s), key) == 0) {
                char *v = trim(eq + 1);
                size_t n = strlen(v);
                if (n >= 2 && (v[0] == '"' || v[0] == '\'') && v[n - 1] == v[0]) {
                    v[n - 1] = '\0';
                    v++;
                }
                snprintf(out, size, "%s", v);
                found = 1;
                break;
            }
        }
        fclose(f);
    }
    if (section == NULL || key == NULL)
        return len;
    if (!found)
        snprintf(out, size, "%s", def != NULL ? def : "");
    return (unsigned int)strlen(out);
}

unsigned int GetShortPathNameA(const char *longpath, char *shortpath, int *size)
{
    size_t n = longpath != NULL ? strlen(longpath) : 0;
    int cap = size != NULL ? *size : 0;
    if (shortpath == NULL || cap <= 0 || (size_t)cap <= n)
        return (unsigned int)n + 1;
    memcpy(shortpath, longpath, n + 1);
    return (unsigned int)n;
}
