/* Stand-in for GetShortPathName from the Windows kernel32.dll, which DxfConvert calls through
 * Interop.vb. There are no short (8.3) names here, so the path comes back as it is. Built into
 * libkernel32stub.so by MillWriter.vbproj; Mono finds it through the dllmap in MillWriter.exe.config.
 * Mono calls GetShortPathName with UTF-8 strings (Declare Auto); the A form is there too.
 * As on Windows: the length copied without the terminating zero, or, when the buffer is too small,
 * the size needed with it; 0 when there is no path. */
#include <string.h>
#include <stdint.h>

int GetShortPathNameA(const char *longPath, char *shortPath, uint32_t bufferSize)
{
    if (longPath == NULL) return 0;
    size_t n = strlen(longPath);
    if (shortPath == NULL || n + 1 > bufferSize) return (int)(n + 1);
    memmove(shortPath, longPath, n + 1);
    return (int)n;
}

int GetShortPathName(const char *longPath, char *shortPath, uint32_t bufferSize)
{
    return GetShortPathNameA(longPath, shortPath, bufferSize);
}
