/*
 * Stand-in for shell32.dll's SHChangeNotify, for running Kryptering under Mono on Linux, where
 * no Explorer listens. Built as libshell32.so beside Kryptering.exe. It only records that the
 * file associations changed: a note line "# SHChangeNotify <event id>" in the stand-in registry
 * file of advapi32.c (STUB_REGISTRY, else registry.txt).
 */
#include <stdio.h>
#include <stdlib.h>
#include <stdint.h>

void SHChangeNotify(int32_t wEventId, int32_t uFlags, void *dwItem1, void *dwItem2) {
    (void)uFlags; (void)dwItem1; (void)dwItem2;
    const char *name = getenv("STUB_REGISTRY");
    FILE *f = fopen(name && *name ? name : "registry.txt", "a");
    if (!f) return;
    fprintf(f, "# SHChangeNotify 0x%08X\n", (unsigned)wEventId);
    fclose(f);
}
