/* Stand-in for the Windows kernel32 library, built as libkernel32.so where Windows is not.
   It exports only GetPrivateProfileStringA, the one kernel32 call the forms declare, to read
   sdm.ini: the value of lpKeyName in the [lpAppName] section of lpFileName, else lpDefault.
   At most nSize - 1 characters and a terminating null go into lpReturnedString; the count
   copied is returned. A backslash in the file name is a path separator, as on Windows. */
#include <ctype.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

unsigned int GetPrivateProfileStringA(const char *lpAppName, const char *lpKeyName,
                                      const char *lpDefault, char *lpReturnedString,
                                      unsigned int nSize, const char *lpFileName)
{
    char path[4096], line[4096], found[4096];
    const char *value = lpDefault ? lpDefault : "";
    int inSection = 0;
    size_t n;
    FILE *f;

    if (nSize == 0) return 0;
    snprintf(path, sizeof path, "%s", lpFileName ? lpFileName : "");
    for (n = 0; path[n]; n++)
        if (path[n] == '\\') path[n] = '/';

    f = fopen(path, "r");
    while (f && lpAppName && lpKeyName && fgets(line, sizeof line, f)) {
        char *s = trim(line), *eq;
        if (*s == '[') {
            char *close = strchr(s, ']');
            if (close) *close = '\0';
            inSection = strcasecmp(trim(s + 1), lpAppName) == 0;
        } else if (inSection && *s != ';' && (eq = strchr(s, '=')) != NULL) {
            *eq = '\0';
            if (strcasecmp(trim(s), lpKeyName) == 0) {
                snprintf(found, sizeof found, "%s", trim(eq + 1));
                value = found;
                break;
            }
        }
    }
    if (f) fclose(f);

    n = strlen(value);
    if (n > nSize - 1) n = nSize - 1;
    memcpy(lpReturnedString, value, n);
    lpReturnedString[n] = '\0';
    return (unsigned int)n;
}
