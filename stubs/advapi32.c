/*
 * Stand-in for advapi32.dll's RegCreateKeyA, RegSetValueA and RegCloseKey, for running Kryptering
 * under Mono on Linux, where there is no Windows registry. Built as libadvapi32.so beside
 * Kryptering.exe. The keys live in one plain text file, one line a key:
 * "HKEY_CLASSES_ROOT\sub\key<TAB>value". The file is the one named by the environment variable
 * STUB_REGISTRY, else registry.txt in the current folder. Lines that begin with '#' are notes
 * (see shell32.c) and are kept as they are.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <stdint.h>

#define HKEY_CLASSES_ROOT ((int32_t)0x80000000)
#define ERROR_SUCCESS 0
#define ERROR_INVALID_HANDLE 6
#define MAX_KEYS 256
#define MAX_LINE 4096

static char *keys[MAX_KEYS]; /* handle n is the key path keys[n - 1]; NULL once closed */
static int nkeys;

static const char *registry_file(void) {
    const char *f = getenv("STUB_REGISTRY");
    return f && *f ? f : "registry.txt";
}

static const char *key_path(int32_t h) {
    if (h == HKEY_CLASSES_ROOT) return "HKEY_CLASSES_ROOT";
    return h >= 1 && h <= nkeys ? keys[h - 1] : NULL;
}

static char *join(const char *parent, const char *sub) {
    char *p = malloc(strlen(parent) + (sub ? strlen(sub) : 0) + 2);
    strcpy(p, parent);
    if (sub && *sub) { strcat(p, "\\"); strcat(p, sub); }
    return p;
}

/* Writes key with value, replacing its line; value NULL only adds the key when it is missing. */
static int store(const char *key, const char *value) {
    FILE *f = fopen(registry_file(), "r");
    char *out = calloc(1, 1), line[MAX_LINE];
    size_t len = 0, klen = strlen(key);
    while (f && fgets(line, sizeof line, f)) {
        int same = line[0] != '#' && strncmp(line, key, klen) == 0 && line[klen] == '\t';
        if (same && value == NULL) { fclose(f); free(out); return ERROR_SUCCESS; } /* already there */
        if (same) continue; /* written again below, with the new value */
        out = realloc(out, len + strlen(line) + 1);
        strcpy(out + len, line);
        len += strlen(line);
    }
    if (f) fclose(f);
    f = fopen(registry_file(), "w");
    if (!f) { free(out); return 5; /* ERROR_ACCESS_DENIED */ }
    fprintf(f, "%s%s\t%s\n", out, key, value ? value : "");
    fclose(f);
    free(out);
    return ERROR_SUCCESS;
}

int32_t RegCreateKeyA(int32_t hKey, const char *lpSubKey, int32_t *phkResult) {
    const char *parent = key_path(hKey);
    int n = 0;
    while (n < nkeys && keys[n]) n++; /* the first closed handle, else a new one */
    if (!parent || n == MAX_KEYS) return ERROR_INVALID_HANDLE;
    char *path = join(parent, lpSubKey);
    int rc = store(path, NULL);
    if (rc != ERROR_SUCCESS) { free(path); return rc; }
    keys[n] = path;
    if (n == nkeys) nkeys++;
    *phkResult = n + 1;
    return ERROR_SUCCESS;
}

int32_t RegSetValueA(int32_t hKey, const char *lpSubKey, int32_t dwType, const char *lpData, int32_t cbData) {
    (void)dwType; (void)cbData; /* REG_SZ: the length comes from the string itself */
    const char *parent = key_path(hKey);
    if (!parent) return ERROR_INVALID_HANDLE;
    char *path = join(parent, lpSubKey);
    int rc = store(path, lpData ? lpData : "");
    free(path);
    return rc;
}

int32_t RegCloseKey(int32_t hKey) {
    if (hKey < 1 || hKey > nkeys || !keys[hKey - 1]) return ERROR_INVALID_HANDLE;
    free(keys[hKey - 1]);
    keys[hKey - 1] = NULL;
    return ERROR_SUCCESS;
}
