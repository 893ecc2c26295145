/* Replacement for the registry functions of Windows' advapi32.dll that 002's Module2 declares
 * (RegOpenKeyExA, RegCreateKeyExA, RegQueryValueExA, RegSetValueExA, RegEnumKeyA, RegCloseKey).
 * Not the Windows registry: keys are folders and string values are files in a folder tree whose
 * root is the folder named by the environment variable ADVAPI32_REGISTRY (else
 * $HOME/.advapi32-registry), one subfolder per root key (HKEY_CURRENT_USER, HKEY_LOCAL_MACHINE,
 * ...). A value is a file holding its text, named after the value; the default value ("") is the
 * file "@". Key and value names are matched case-insensitively and keep their case when listed.
 * Built by tests/run as libadvapi32.so, which Mono loads for "advapi32.dll".
 *
 * Mono hands each of VB's ByVal String arguments over as a UTF-8 copy and afterwards turns the
 * copy's first n bytes back into the caller's string, n being the string's length in characters
 * (on Windows an ANSI character is one byte). Text with Greek letters takes more bytes than
 * characters, so: the buffers this library fills are zeroed after the text up to the size the
 * caller gave, a value's size handed back with its text counts characters (Module2 cuts the text
 * with Left at that size), and the copy of a value being stored is ended before a letter that
 * would be cut at n bytes (Module2 drops that copy). Key and value names must be plain ASCII. */
#include <dirent.h>
#include <limits.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_ACCESS_DENIED 5
#define ERROR_INVALID_HANDLE 6
#define ERROR_OUTOFMEMORY 14
#define ERROR_INVALID_PARAMETER 87
#define ERROR_MORE_DATA 234
#define ERROR_NO_MORE_ITEMS 259
#define REG_SZ 1
#define MAX_KEYS 4096

static char *keys[MAX_KEYS]; /* folder of each open key; its handle is its slot + 1 */

static const char *root_name(unsigned int hkey) {
    switch (hkey) {
    case 0x80000000u: return "HKEY_CLASSES_ROOT";
    case 0x80000001u: return "HKEY_CURRENT_USER";
    case 0x80000002u: return "HKEY_LOCAL_MACHINE";
    case 0x80000003u: return "HKEY_USERS";
    default: return NULL;
    }
}

/* The folder of a root key or open handle, or NULL. */
static int key_folder(int hkey, char *out) {
    const char *name = root_name((unsigned int)hkey);
    if (name) {
        const char *dir = getenv("ADVAPI32_REGISTRY"), *home = getenv("HOME");
        if (dir && *dir) snprintf(out, PATH_MAX, "%s/%s", dir, name);
        else snprintf(out, PATH_MAX, "%s/.advapi32-registry/%s", home ? home : ".", name);
        return 1;
    }
    if (hkey < 1 || hkey > MAX_KEYS || !keys[hkey - 1]) return 0;
    snprintf(out, PATH_MAX, "%s", keys[hkey - 1]);
    return 1;
}

/* Appends to path the entry of folder path that matches name case-insensitively (files when
 * want_file, else folders), or name itself when there is none. Returns whether it exists. */
static int join(char *path, const char *name, size_t len, int want_file) {
    char wanted[PATH_MAX];
    int found = 0;
    snprintf(wanted, sizeof wanted, "%.*s", (int)len, name);
    DIR *d = opendir(path);
    if (d) {
        struct dirent *e;
        while ((e = readdir(d))) {
            if (strcasecmp(e->d_name, wanted) != 0) continue;
            char full[PATH_MAX];
            struct stat st;
            snprintf(full, sizeof full, "%s/%s", path, e->d_name);
            if (stat(full, &st) == 0 && (S_ISREG(st.st_mode) != 0) == want_file) {
                snprintf(wanted, sizeof wanted, "%s", e->d_name);
                found = 1;
                break;
            }
        }
        closedir(d);
    }
    size_t n = strlen(path);
    snprintf(path + n, PATH_MAX - n, "/%s", wanted);
    return found;
}

/* Walks the backslash-separated subkey from hkey's folder; creates missing folders if create. */
static int walk(int hkey, const char *subkey, int create, char *path) {
    if (!key_folder(hkey, path)) return ERROR_INVALID_HANDLE;
    if (create) /* the root key's folder and the folders above it */
        for (char *s = path + 1;; s++)
            if (*s == '/' || !*s) {
                char c = *s;
                *s = 0;
                mkdir(path, 0755);
                if (!(*s = c)) break;
            }
    struct stat st;
    if (stat(path, &st) != 0) return ERROR_FILE_NOT_FOUND;
    const char *p = subkey ? subkey : "";
    while (*p) {
        const char *end = strchr(p, '\\');
        size_t len = end ? (size_t)(end - p) : strlen(p);
        if (len > 0 && !join(path, p, len, 0)) {
            if (!create) return ERROR_FILE_NOT_FOUND;
            if (mkdir(path, 0755) != 0) return ERROR_ACCESS_DENIED;
        }
        p += len;
        if (*p == '\\') p++;
    }
    return ERROR_SUCCESS;
}

static int open_handle(const char *path, int *result) {
    for (int i = 0; i < MAX_KEYS; i++) {
        if (!keys[i]) {
            keys[i] = strdup(path);
            if (!keys[i]) return ERROR_OUTOFMEMORY;
            *result = i + 1;
            return ERROR_SUCCESS;
        }
    }
    return ERROR_OUTOFMEMORY;
}

int RegOpenKeyExA(int hkey, const char *subkey, int options, int sam, int *result) {
    char path[PATH_MAX];
    int r = walk(hkey, subkey, 0, path);
    return r != ERROR_SUCCESS ? r : open_handle(path, result);
}

int RegCreateKeyExA(int hkey, const char *subkey, int reserved, const char *klass, int options,
                     int sam, int security, int *result, int *disposition) {
    char path[PATH_MAX];
    int existed = walk(hkey, subkey, 0, path) == ERROR_SUCCESS;
    int r = existed ? ERROR_SUCCESS : walk(hkey, subkey, 1, path);
    if (r != ERROR_SUCCESS) return r;
    if (disposition) *disposition = existed ? 2 : 1; /* REG_OPENED_EXISTING_KEY : REG_CREATED_NEW_KEY */
    return open_handle(path, result);
}

int RegCloseKey(int hkey) {
    if (hkey < 1 || hkey > MAX_KEYS || !keys[hkey - 1]) return ERROR_INVALID_HANDLE;
    free(keys[hkey - 1]);
    keys[hkey - 1] = NULL;
    return ERROR_SUCCESS;
}

static const char *value_file(const char *name) {
    return (name && *name) ? name : "@";
}

/* Stores the text up to its first null (the marshalled string's own end), whatever cbData says:
 * the caller counts characters, and a character may take more than one byte here. */
int RegSetValueExA(int hkey, const char *name, int reserved, int type, const char *data, int cbData) {
    char path[PATH_MAX];
    if (!key_folder(hkey, path)) return ERROR_INVALID_HANDLE;
    if (type != REG_SZ || !data) return ERROR_INVALID_PARAMETER;
    const char *vname = value_file(name);
    join(path, vname, strlen(vname), 1);
    FILE *f = fopen(path, "wb");
    if (!f) return ERROR_ACCESS_DENIED;
    size_t len = strlen(data);
    fwrite(data, 1, len, f);
    fclose(f);
    if (cbData >= 0 && (size_t)cbData < len) {
        char *copy = (char *)data, *cut = copy + cbData;
        while (cut > copy && (*cut & 0xC0) == 0x80) cut--;
        memset(cut, 0, (size_t)(copy + cbData - cut));
    }
    return ERROR_SUCCESS;
}

/* The length in UTF-16 characters of n bytes of UTF-8 text. */
static int characters(const char *text, long n) {
    int count = 0;
    for (long i = 0; i < n; i++) {
        unsigned char c = (unsigned char)text[i];
        if ((c & 0xC0) != 0x80) count += c >= 0xF0 ? 2 : 1;
    }
    return count;
}

/* With data NULL, gives the type and the bytes the data needs (its text and a null); with data,
 * the text and its size in characters (and a null). */
int RegQueryValueExA(int hkey, const char *name, int reserved, int *type, char *data, int *cbData) {
    if (((uintptr_t)data & 0xFFFFFFFFu) == 0) data = NULL; /* Module2 passes 0 as a 32-bit Integer */
    char path[PATH_MAX];
    if (!key_folder(hkey, path)) return ERROR_INVALID_HANDLE;
    const char *vname = value_file(name);
    if (!join(path, vname, strlen(vname), 1)) return ERROR_FILE_NOT_FOUND;
    FILE *f = fopen(path, "rb");
    if (!f) return ERROR_FILE_NOT_FOUND;
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    fseek(f, 0, SEEK_SET);
    if (type) *type = REG_SZ;
    int r = ERROR_SUCCESS;
    if (data && (!cbData || *cbData < size + 1)) r = ERROR_MORE_DATA;
    else if (data) {
        size = (long)fread(data, 1, (size_t)size, f);
        memset(data + size, 0, (size_t)(*cbData - size));
        size = characters(data, size);
    }
    if (cbData) *cbData = (int)size + 1;
    fclose(f);
    return r;
}

static int by_name(const void *a, const void *b) {
    return strcasecmp(*(char *const *)a, *(char *const *)b);
}

/* The index-th subkey in alphabetical order (case-insensitive), as Windows lists them. */
int RegEnumKeyA(int hkey, int index, char *name, int cbName) {
    char path[PATH_MAX];
    if (!key_folder(hkey, path)) return ERROR_INVALID_HANDLE;
    DIR *d = opendir(path);
    if (!d) return ERROR_NO_MORE_ITEMS;
    char **names = NULL;
    int n = 0;
    struct dirent *e;
    while ((e = readdir(d))) {
        char full[PATH_MAX];
        struct stat st;
        if (strcmp(e->d_name, ".") == 0 || strcmp(e->d_name, "..") == 0) continue;
        snprintf(full, sizeof full, "%s/%s", path, e->d_name);
        if (stat(full, &st) != 0 || !S_ISDIR(st.st_mode)) continue;
        names = realloc(names, sizeof(char *) * (n + 1));
        names[n++] = strdup(e->d_name);
    }
    closedir(d);
    qsort(names, n, sizeof(char *), by_name);
    int r = ERROR_NO_MORE_ITEMS;
    if (index >= 0 && index < n) {
        if ((int)strlen(names[index]) + 1 > cbName) r = ERROR_MORE_DATA;
        else {
            memset(name, 0, (size_t)cbName);
            strcpy(name, names[index]);
            r = ERROR_SUCCESS;
        }
    }
    for (int i = 0; i < n; i++) free(names[i]);
    free(names);
    return r;
}
