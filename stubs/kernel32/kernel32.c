/* Stand-in for the Windows kernel32 GetShortPathNameA: there are no 8.3 names here, so the short path is the long path. */
#include <string.h>

unsigned int GetShortPathNameA(const char *lpszLongPath, char *lpszShortPath, unsigned int cchBuffer)
{
    size_t len = strlen(lpszLongPath);
    if (lpszShortPath == NULL || cchBuffer <= len)
        return (unsigned int)(len + 1);
    memcpy(lpszShortPath, lpszLongPath, len + 1);
    return (unsigned int)len;
}
