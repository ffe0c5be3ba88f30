/*
 * Stand-in for mscoree.dll's GetCORSystemDirectory, which has no library here. Mono maps
 * "mscoree.dll" to this library through the dllmap in InstallClass.dll.config. It writes, as
 * UTF-16 with a trailing separator, the folder that holds this library, where the build puts the
 * stand-in ngen.exe beside it.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <limits.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

int GetCORSystemDirectory(uint16_t *buffer, int bufferLength, int *length)
{
    Dl_info info;
    char path[PATH_MAX];
    int n = 0;

    if (!dladdr((void *)GetCORSystemDirectory, &info) || !realpath(info.dli_fname, path))
        return 1;
    *(strrchr(path, '/') + 1) = '\0';

    /* UTF-8 to UTF-16, a character past U+FFFF as a surrogate pair. */
    for (const unsigned char *p = (const unsigned char *)path; *p; ) {
        uint32_t c = *p++;
        int more = c >= 0xF0 ? 3 : c >= 0xE0 ? 2 : c >= 0xC0 ? 1 : 0;
        if (more)
            c &= 0x3F >> more;
        while (more-- && (*p & 0xC0) == 0x80)
            c = (c << 6) | (*p++ & 0x3F);
        if (n + (c > 0xFFFF ? 2 : 1) >= bufferLength)
            return 1;
        if (c > 0xFFFF) {
            c -= 0x10000;
            buffer[n++] = (uint16_t)(0xD800 | (c >> 10));
            buffer[n++] = (uint16_t)(0xDC00 | (c & 0x3FF));
        } else {
            buffer[n++] = (uint16_t)c;
        }
    }
    buffer[n] = 0;
    *length = n + 1;
    return 0;
}
