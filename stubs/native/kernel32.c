/* STAND-IN for the Windows DLL kernel32, which Linux doesn't have: the two INI-file functions
 * that Module2 declares, GetPrivateProfileString and WritePrivateProfileStringA, over real INI
 * files. Built by the README's build command as libkernel32.so; each program's .exe.config maps
 * "kernel32" to it.
 *
 * Section and key names match without regard to case, as on Windows. The path arrives as the
 * code wrote it (c:\powerdialer\bin\clickdialer.ini): backslashes become slashes, relative to the
 * working folder, the same mapping MONO_IOMAP gives the programs' own file calls. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *map_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* The file's text, or an empty string when it is missing. */
static char *read_file(const char *path)
{
    char *mapped = map_path(path), *text;
    FILE *f = fopen(mapped, "rb");
    long size = 0;
    free(mapped);
    if (f && fseek(f, 0, SEEK_END) == 0)
        size = ftell(f);
    text = calloc(size + 1, 1);
    if (f) {
        rewind(f);
        size = fread(text, 1, size, f);
        fclose(f);
    }
    return text;
}

/* The span [s, e) without white space at either end. */
static void trim(const char **s, const char **e)
{
    while (*s < *e && isspace((unsigned char)**s))
        (*s)++;
    while (*e > *s && isspace((unsigned char)(*e)[-1]))
        (*e)--;
}

static int same(const char *s, const char *e, const char *name)
{
    return (size_t)(e - s) == strlen(name) && strncasecmp(s, name, e - s) == 0;
}

/* Finds the key in the section. On a hit, *value and *value_end give the value; always,
 * *insert is where a new key of the section goes (NULL when the section is missing). */
static int find(const char *text, const char *section, const char *key, const char **line,
                const char **line_end, const char **value, const char **value_end, const char **insert)
{
    const char *p = text;
    int in_section = 0;
    *insert = NULL;
    while (*p) {
        const char *end = strchr(p, '\n'), *next, *s = p, *e;
        if (!end)
            end = p + strlen(p);
        next = *end ? end + 1 : end;
        e = end;
        trim(&s, &e);
        if (s < e && *s == '[') {
            const char *close = memchr(s, ']', e - s);
            if (in_section)
                return 0;
            if (close) {
                s++;
                e = close;
                trim(&s, &e);
                in_section = same(s, e, section);
                if (in_section)
                    *insert = next;
            }
        } else if (in_section && s < e) {
            const char *eq = memchr(s, '=', e - s), *k = s, *ke = eq;
            *insert = next;
            if (eq) {
                trim(&k, &ke);
                if (same(k, ke, key)) {
                    *line = p;
                    *line_end = next;
                    *value = eq + 1;
                    *value_end = e;
                    trim(value, value_end);
                    return 1;
                }
            }
        }
        p = next;
    }
    return 0;
}

int GetPrivateProfileString(const char *section, const char *key, const char *def, char *buffer,
                            int size, const char *path)
{
    char *text = read_file(path);
    const char *line, *line_end, *value, *value_end, *insert;
    int n;
    if (!find(text, section, key, &line, &line_end, &value, &value_end, &insert)) {
        value = def ? def : "";
        value_end = value + strlen(value);
    }
    n = value_end - value;
    if (n > size - 1)
        n = size - 1;
    memcpy(buffer, value, n);
    buffer[n] = 0;
    free(text);
    return n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *path)
{
    char *text = read_file(path), *mapped = map_path(path);
    const char *line, *line_end, *old, *old_end, *insert;
    FILE *f = fopen(mapped, "wb");
    free(mapped);
    if (!f) {
        free(text);
        return 0;
    }
    if (find(text, section, key, &line, &line_end, &old, &old_end, &insert)) {
        fwrite(text, 1, old - text, f);
        fputs(value, f);
        fputs(old_end, f);
    } else if (insert) {
        fwrite(text, 1, insert - text, f);
        if (insert > text && insert[-1] != '\n')
            fputc('\n', f);
        fprintf(f, "%s=%s\n", key, value);
        fputs(insert, f);
    } else {
        fputs(text, f);
        if (*text && text[strlen(text) - 1] != '\n')
            fputc('\n', f);
        fprintf(f, "[%s]\n%s=%s\n", section, key, value);
    }
    fclose(f);
    free(text);
    return 1;
}
