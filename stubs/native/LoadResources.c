/* Stand-in for the program's companion library LoadResources.dll, which is not to be had here.
 * GetString copies the text of string stringId for language LangId, read from
 * Languages/<LangId>/strings.txt beside the program (this library's own folder), into the
 * caller's buffer as UTF-16 (at most bufferlength characters) and returns the count; 0 where that
 * language or id has none. strings.txt holds one string a line: the id, a tab, the text in UTF-8. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static void put(unsigned char *buf, unsigned n, unsigned unit)
{
    buf[2 * n] = unit & 0xFF;
    buf[2 * n + 1] = unit >> 8;
}

unsigned GetString(int LangId, int stringId, unsigned char *langstring, int bufferlength)
{
    Dl_info info;
    char path[4096], line[8192];
    unsigned count = 0;
    FILE *f;

    if (!dladdr((void *)GetString, &info) || !info.dli_fname)
        return 0;
    snprintf(path, sizeof path, "%s", info.dli_fname);
    char *slash = strrchr(path, '/');
    if (slash)
        *slash = 0;
    else
        strcpy(path, ".");
    snprintf(path + strlen(path), sizeof path - strlen(path), "/Languages/%d/strings.txt", LangId);
    f = fopen(path, "r");
    if (!f)
        return 0;
    while (fgets(line, sizeof line, f)) {
        char *tab = strchr(line, '\t');
        if (!tab || atoi(line) != stringId || line[0] < '0' || line[0] > '9')
            continue;
        unsigned char *p = (unsigned char *)tab + 1;
        while (*p && *p != '\n' && *p != '\r' && (int)count < bufferlength) {
            unsigned cp;
            int more;
            if (*p < 0x80) { cp = *p; more = 0; }
            else if ((*p & 0xE0) == 0xC0) { cp = *p & 0x1F; more = 1; }
            else if ((*p & 0xF0) == 0xE0) { cp = *p & 0x0F; more = 2; }
            else { cp = *p & 0x07; more = 3; }
            p++;
            while (more-- > 0 && (*p & 0xC0) == 0x80)
                cp = (cp << 6) | (*p++ & 0x3F);
            if (cp >= 0x10000) {
                if ((int)count + 2 > bufferlength)
                    break;
                cp -= 0x10000;
                put(langstring, count++, 0xD800 | (cp >> 10));
                put(langstring, count++, 0xDC00 | (cp & 0x3FF));
            } else {
                put(langstring, count++, cp);
            }
        }
        break;
    }
    fclose(f);
    return count;
}
