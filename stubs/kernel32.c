/* Stand-in for KERNEL32.DLL, which is not to be had off Windows: only the two INI functions that
 * iniAccessor calls, over "key=value" lines under "[section]" lines. caloryFree.exe.config maps
 * KERNEL32.DLL to this library under Mono. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* The program passes Windows paths (folder + "\calori.ini"). */
static FILE *open_ini(const char *name, const char *mode)
{
    char path[4096], *p;

    snprintf(path, sizeof path, "%s", name);
    for (p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    return fopen(path, mode);
}

/* Tells whether line is a "[name]" line; if so, *in_section says whether it names section. */
static int header(const char *line, const char *section, int *in_section)
{
    size_t n = strlen(section);

    if (line[0] != '[')
        return 0;
    *in_section = strncmp(line + 1, section, n) == 0 && line[n + 1] == ']';
    return 1;
}

static int holds_key(const char *line, const char *key)
{
    size_t n = strlen(key);

    return strncmp(line, key, n) == 0 && line[n] == '=';
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *returned, int size, const char *file)
{
    char line[4096];
    const char *value = def;
    int in_section = 0;
    size_t n;
    FILE *f = open_ini(file, "r");

    while (f && fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        if (!header(line, section, &in_section) && in_section && holds_key(line, key)) {
            value = line + strlen(key) + 1;
            break;
        }
    }
    n = strlen(value);
    if (n > (size_t)size - 1)
        n = size - 1;
    memcpy(returned, value, n);
    returned[n] = 0;
    if (f)
        fclose(f);
    return (int)n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char line[4096], *text = NULL;
    size_t size = 0;
    int in_section = 0, was_in_section, done = 0;
    FILE *in = open_ini(file, "r"), *out = open_memstream(&text, &size);

    while (in && fgets(line, sizeof line, in)) {
        was_in_section = in_section;
        if (header(line, section, &in_section)) {
            if (was_in_section && !done) { /* the key was missing from its section */
                fprintf(out, "%s=%s\n", key, value);
                done = 1;
            }
        } else if (in_section && !done && holds_key(line, key)) {
            fprintf(out, "%s=%s\n", key, value);
            done = 1;
            continue;
        }
        fputs(line, out);
    }
    if (!done) {
        if (!in_section)
            fprintf(out, "[%s]\n", section);
        fprintf(out, "%s=%s\n", key, value);
    }
    fclose(out);
    if (in)
        fclose(in);
    out = open_ini(file, "w");
    if (out) {
        fwrite(text, 1, size, out);
        fclose(out);
    }
    free(text);
    return out != NULL;
}
