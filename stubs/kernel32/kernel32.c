/* Stand-in for the two Windows INI-file calls that IniController declares from "kernel32".
 * Built into libkernel32.so beside App.exe, where Mono finds it for Lib "kernel32".
 * Section and key names match without regard to ASCII case; other bytes (UTF-8) match exactly. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Mono hands each String of a VB Declare over by reference (VBByRefStr) and copies back as many
 * bytes as the string had characters, which would cut a UTF-8 name in the middle. The input
 * buffers are zeroed once read, so that the copy-back decodes. */
static void consumed(const char *s)
{
    if (s) memset((char *)s, 0, strlen(s));
}

/* Reads the whole file; returns NULL when it cannot be read. */
static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *text = malloc(n + 1);
    if (text) text[fread(text, 1, n, f)] = 0;
    fclose(f);
    return text;
}

static char *trim(char *s)
{
    while (*s == ' ' || *s == '\t') s++;
    char *end = s + strlen(s);
    while (end > s && (end[-1] == ' ' || end[-1] == '\t' || end[-1] == '\r')) end--;
    *end = 0;
    return s;
}

/* Is this line "[section]"? */
static int is_section(char *line, const char *section)
{
    char *s = trim(line);
    size_t n = strlen(s);
    if (n < 2 || s[0] != '[' || s[n - 1] != ']') return 0;
    s[n - 1] = 0;
    return strcasecmp(trim(s + 1), section) == 0;
}

/* Is this line "key=..."? Then *value points after the '='. */
static int is_key(char *line, const char *key, char **value)
{
    char *eq = strchr(line, '=');
    if (!eq) return 0;
    *eq = 0;
    int same = strcasecmp(trim(line), key) == 0;
    *value = trim(eq + 1);
    return same;
}

static int copy_out(const char *text, char *buffer, int size)
{
    if (size <= 0) return 0;
    int n = (int)strlen(text);
    if (n > size - 1) n = size - 1;
    memcpy(buffer, text, n);
    buffer[n] = 0;
    return n;
}

/* Copies the key's value into buffer, or the default (without its trailing blanks) when the
 * file, section or key is missing. Returns the number of bytes written, without the 0. */
int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *path)
{
    char *text = path ? read_all(path) : NULL;
    int in_section = 0, written = -1;
    for (char *line = text ? strtok(text, "\n") : NULL; line && written < 0; line = strtok(NULL, "\n")) {
        char copy[4096], *value;
        snprintf(copy, sizeof copy, "%s", line);
        if (trim(copy)[0] == '[') in_section = is_section(copy, section);
        else if (in_section && is_key(copy, key, &value)) written = copy_out(value, buffer, size);
    }
    free(text);
    if (written < 0) {
        char fallback[4096];
        snprintf(fallback, sizeof fallback, "%s", def ? def : "");
        size_t n = strlen(fallback);
        while (n > 0 && fallback[n - 1] == ' ') fallback[--n] = 0;
        written = copy_out(fallback, buffer, size);
    }
    consumed(section), consumed(key), consumed(def), consumed(path);
    return written;
}

/* Writes key=value into the section, replacing the key when it is there, adding the section
 * at the end and creating the file when they are missing. Returns 1, or 0 when it cannot write. */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *path)
{
    char *text = read_all(path);
    size_t cap = (text ? strlen(text) : 0) + strlen(section) + strlen(key) + strlen(value) + 16;
    char *out = malloc(cap), *p = out;
    int in_section = 0, done = 0;
    *out = 0;
    for (char *line = text ? strtok(text, "\n") : NULL; line; line = strtok(NULL, "\n")) {
        char copy[4096], *old;
        snprintf(copy, sizeof copy, "%s", line);
        if (trim(copy)[0] == '[') {
            if (in_section && !done) { p += sprintf(p, "%s=%s\n", key, value); done = 1; }
            in_section = is_section(copy, section);
        } else if (in_section && !done && is_key(copy, key, &old)) {
            p += sprintf(p, "%s=%s\n", key, value);
            done = 1;
            continue;
        }
        p += sprintf(p, "%s\n", line);
    }
    if (!done && in_section) p += sprintf(p, "%s=%s\n", key, value);
    else if (!done) p += sprintf(p, "[%s]\n%s=%s\n", section, key, value);
    free(text);
    FILE *f = fopen(path, "wb");
    int ok = f && fputs(out, f) >= 0;
    if (f) fclose(f);
    free(out);
    consumed(section), consumed(key), consumed(value), consumed(path);
    return ok;
}
