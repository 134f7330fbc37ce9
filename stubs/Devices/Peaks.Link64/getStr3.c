/*
 * Stand-in for Peaks.Link64.dll (the maker's native library), written from its one caller,
 * ValdaVik W/ClsConst.vb (EvviZo App/Settings/AppConfig.cs calls it the same way, as a):
 *
 *   getStr3(buffer As StringBuilder, source As StringBuilder, length As Integer, mode As Integer)
 *
 * source is the stamp of the security data file (its last-write time as digits), length the
 * file's size in bytes, and mode (2, 3 or 4) selects which text goes into buffer. The callers
 * pass a StringBuilder of default capacity (16), so at most 15 characters and the terminator
 * are written. Built as a shared object named Peaks.Link64.dll beside the program, where
 * Mono's DllImport finds it.
 *
 * The text is a hash of stamp, size and mode (FNV-1a, 32 bits) in hexadecimal: the same
 * file gives the same text for a mode, and the three modes differ. It unlocks nothing; the
 * Peaks.Common64 stand-in does not use the key to build the connection string.
 */
#include <stdio.h>
#include <stdint.h>

static uint32_t fnv1a(uint32_t h, const unsigned char *p, size_t n)
{
    size_t i;
    for (i = 0; i < n; i++) {
        h ^= p[i];
        h *= 16777619u;
    }
    return h;
}

int getStr3(char *buffer, const char *source, int length, int mode)
{
    uint32_t h = 2166136261u;
    size_t n = 0;

    if (buffer == NULL)
        return -1;
    if (source != NULL)
        while (source[n] != '\0')
            n++;
    h = fnv1a(h, (const unsigned char *)source, n);
    h = fnv1a(h, (const unsigned char *)&length, sizeof length);
    h = fnv1a(h, (const unsigned char *)&mode, sizeof mode);

    return snprintf(buffer, 16, "%08X", (unsigned int)h);
}
