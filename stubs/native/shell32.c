/*
 * Stand-in for shell32.dll under Mono (mapped by <dllmap> in FENLANIXVersionSelector.exe.config).
 * SHGetFileInfo: there are no shell icons here, so it finds none and returns 0, which the
 * launcher takes as "no icon" and leaves the picture box as it is.
 * Build: gcc -shared -fPIC -o libshell32stub.so shell32.c
 */
#include <stdint.h>

intptr_t SHGetFileInfo(const char *path, int attributes, void *info, int size, int flags)
{
    return 0;
}
