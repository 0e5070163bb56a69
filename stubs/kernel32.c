/* Stand-in for Windows' kernel32, built as libkernel32.so so that Mono finds it for
   `Declare ... Lib "kernel32"`. Only the one member the program calls: GetPrivateProfileStringA. */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

/* Copies the key's value in [section] of the INI file, or def where the file, section or key
   is missing, into buf, cut to fit size with its terminating NUL; returns the characters copied. */
unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    char line[1024], value[1024];
    const char *found = def ? def : "";
    int in_section = 0;
    size_t n;
    FILE *f = fopen(file, "r");

    if (f) {
        while (fgets(line, sizeof line, f)) {
            char *s = trim(line), *eq;
            if (*s == '[') {
                char *close = strchr(s, ']');
                if (close) *close = '\0';
                in_section = strcasecmp(trim(s + 1), section) == 0;
            } else if (in_section && (eq = strchr(s, '=')) != NULL) {
                *eq = '\0';
                if (strcasecmp(trim(s), key) == 0) {
                    snprintf(value, sizeof value, "%s", trim(eq + 1));
                    found = value;
                    break;
                }
            }
        }
        fclose(f);
    }
    if (size == 0) return 0;
    n = strlen(found);
    if (n > size - 1) n = size - 1;
    memcpy(buf, found, n);
    buf[n] = '\0';
    return (unsigned int)n;
}
