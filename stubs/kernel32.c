/* Stand-in for the three Windows kernel32 functions that src/Module1.vb declares and calls:
   GetPrivateProfileStringA, WritePrivateProfileStringA and WaitForSingleObject. Mono finds
   Lib "kernel32" as libkernel32.so beside ENSb.exe. VB's Long is int64_t, Integer is int. */
#include <ctype.h>
#include <poll.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* The trimmed text between s and e, written to out (at most n bytes and a NUL). */
static void trimmed(const char *s, const char *e, char *out, size_t n)
{
    while (s < e && isspace((unsigned char)*s)) s++;
    while (e > s && isspace((unsigned char)e[-1])) e--;
    size_t len = (size_t)(e - s) < n - 1 ? (size_t)(e - s) : n - 1;
    memmove(out, s, len);
    out[len] = 0;
}

/* The whole file as a NUL-terminated string, or NULL when it cannot be read. */
static char *load(const char *path)
{
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    rewind(f);
    char *text = malloc(size + 1);
    size_t got = fread(text, 1, size, f);
    text[got] = 0;
    fclose(f);
    return text;
}

/* Finds key in section: *value and *value_end bound the value, *line_start and *line_end its
   line; when the key is missing, *line_start is where a new key line goes (the end of the
   section) and the result is 0; -1 when the section is missing. */
static int find(const char *text, const char *section, const char *key, const char **value,
                const char **value_end, const char **line_start, const char **line_end)
{
    int in_section = 0;
    char name[1024];
    for (const char *p = text; *p;) {
        const char *end = strchr(p, '\n');
        if (!end) end = p + strlen(p);
        trimmed(p, end, name, sizeof name);
        if (name[0] == '[') {
            if (in_section) { *line_start = p; return 0; }
            char *close = strchr(name, ']');
            if (close) {
                trimmed(name + 1, close, name, sizeof name);
                in_section = strcasecmp(name, section) == 0;
            }
        } else if (in_section) {
            const char *eq = memchr(p, '=', end - p);
            if (eq) {
                trimmed(p, eq, name, sizeof name);
                if (strcasecmp(name, key) == 0) {
                    *value = eq + 1;
                    *value_end = end;
                    *line_start = p;
                    *line_end = *end ? end + 1 : end;
                    return 1;
                }
            }
        }
        p = *end ? end + 1 : end;
    }
    *line_start = text + strlen(text);
    return in_section ? 0 : -1;
}

int64_t GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                 char *buffer, int size, const char *path)
{
    if (size <= 0) return 0;
    char *text = load(path);
    const char *value, *value_end, *line_start, *line_end;
    if (text && find(text, section, key, &value, &value_end, &line_start, &line_end) == 1)
        trimmed(value, value_end, buffer, size);
    else {
        if (!def) def = "";
        trimmed(def, def + strlen(def), buffer, size);
    }
    free(text);
    return (int64_t)strlen(buffer);
}

int32_t WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                                   const char *path)
{
    char *text = load(path);
    if (!text) text = calloc(1, 1);
    const char *old, *old_end, *at, *after;
    int found = find(text, section, key, &old, &old_end, &at, &after);
    FILE *f = fopen(path, "wb");
    if (!f) { free(text); return 0; }
    fwrite(text, 1, at - text, f);
    if (found != 1) {
        if (at > text && at[-1] != '\n') fputc('\n', f);
        if (found < 0) fprintf(f, "[%s]\n", section);
        after = at;
    }
    fprintf(f, "%s=%s\n%s", key, value, after);
    int ok = fclose(f) == 0;
    free(text);
    return ok;
}

/* The handle is a file descriptor; it is signalled while it is readable. -1 (INFINITE) waits for
   ever, as poll does with any negative time-out. */
int32_t WaitForSingleObject(intptr_t handle, int32_t milliseconds)
{
    struct pollfd p = { (int)handle, POLLIN, 0 };
    int n = poll(&p, 1, milliseconds);
    if (n == 0) return 258;
    return n > 0 && (p.revents & POLLIN) ? 0 : -1;
}
