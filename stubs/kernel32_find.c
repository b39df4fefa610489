/*
 * Stand-in for kernel32.dll's FindFirstFileW, FindNextFileW and FindClose, the only kernel32
 * functions that DirectoryAPI (src/DirectoryAPI.vb) calls. Not the Windows library: a small
 * replacement over opendir/readdir, mapped to kernel32.dll by <dllmap> in src/App.config.
 * Paths arrive as UTF-16 with '\' separators and a last component that is a pattern ("*");
 * names are returned in the WIN32_FIND_DATAW layout declared in DirectoryAPI.vb.
 */
#include <dirent.h>
#include <errno.h>
#include <fnmatch.h>
#include <iconv.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

#define MAX_PATH 260
#define FILE_ATTRIBUTE_DIRECTORY 0x10
#define FILE_ATTRIBUTE_NORMAL 0x80
#define INVALID_HANDLE_VALUE ((void *)(intptr_t)-1)

typedef struct {
    uint32_t dwLowDateTime;
    uint32_t dwHighDateTime;
} FILETIME;

typedef struct {
    uint32_t dwFileAttributes;
    FILETIME ftCreationTime;
    FILETIME ftLastAccessTime;
    FILETIME ftLastWriteTime;
    uint32_t nFileSizeHigh;
    uint32_t nFileSizeLow;
    uint32_t dwReserved0;
    uint32_t dwReserved1;
    uint16_t cFileName[MAX_PATH];
    uint16_t cAlternateFileName[14];
} WIN32_FIND_DATAW;

typedef struct {
    DIR *dir;
    char *folder;  /* the folder, '/'-separated, with a trailing '/' */
    char *pattern; /* the last component of the name given to FindFirstFileW */
} FIND_HANDLE;

/* Converts between UTF-8 and UTF-16LE; returns the output length in bytes, or -1. */
static long convert(const char *to, const char *from, const char *in, size_t inlen, char *out, size_t outlen)
{
    iconv_t cd = iconv_open(to, from);
    if (cd == (iconv_t)-1)
        return -1;
    char *pin = (char *)in, *pout = out;
    size_t left = outlen;
    size_t r = iconv(cd, &pin, &inlen, &pout, &left);
    iconv_close(cd);
    return r == (size_t)-1 ? -1 : (long)(outlen - left);
}

static void to_filetime(time_t t, FILETIME *ft)
{
    /* 100-nanosecond intervals since 1601-01-01. */
    uint64_t v = ((uint64_t)t + 11644473600ULL) * 10000000ULL;
    ft->dwLowDateTime = (uint32_t)v;
    ft->dwHighDateTime = (uint32_t)(v >> 32);
}

/* Reads entries until one matches the pattern and fills data with it; 0 when there is none. */
static int next_entry(FIND_HANDLE *h, WIN32_FIND_DATAW *data)
{
    struct dirent *e;
    while ((e = readdir(h->dir)) != NULL) {
        if (fnmatch(h->pattern, e->d_name, 0) != 0)
            continue;
        memset(data, 0, sizeof(*data));
        long n = convert("UTF-16LE", "UTF-8", e->d_name, strlen(e->d_name),
                         (char *)data->cFileName, sizeof(data->cFileName) - 2);
        if (n < 0)
            continue; /* a name that is not UTF-8 cannot be handed on */

        size_t len = strlen(h->folder) + strlen(e->d_name) + 1;
        char *full = malloc(len);
        struct stat st;
        strcpy(full, h->folder);
        strcat(full, e->d_name);
        int ok = stat(full, &st) == 0;
        free(full);
        if (ok) {
            data->dwFileAttributes = S_ISDIR(st.st_mode) ? FILE_ATTRIBUTE_DIRECTORY : FILE_ATTRIBUTE_NORMAL;
            data->nFileSizeHigh = (uint32_t)((uint64_t)st.st_size >> 32);
            data->nFileSizeLow = (uint32_t)st.st_size;
            to_filetime(st.st_mtime < st.st_ctime ? st.st_mtime : st.st_ctime, &data->ftCreationTime);
            to_filetime(st.st_atime, &data->ftLastAccessTime);
            to_filetime(st.st_mtime, &data->ftLastWriteTime);
        } else {
            data->dwFileAttributes = FILE_ATTRIBUTE_NORMAL; /* e.g. a broken link */
        }
        return 1;
    }
    return 0;
}

int FindClose(void *handle)
{
    FIND_HANDLE *h = handle;
    if (h == NULL || h == INVALID_HANDLE_VALUE)
        return 0;
    closedir(h->dir);
    free(h->folder);
    free(h->pattern);
    free(h);
    return 1;
}

void *FindFirstFileW(const uint16_t *fileName, WIN32_FIND_DATAW *data)
{
    size_t len = 0;
    while (fileName[len] != 0)
        len++;
    char *path = calloc(len * 3 + 2, 1);
    if (convert("UTF-8", "UTF-16LE", (const char *)fileName, len * 2, path, len * 3 + 1) < 0) {
        free(path);
        errno = ENOENT;
        return INVALID_HANDLE_VALUE;
    }
    for (char *p = path; *p; p++)
        if (*p == '\\')
            *p = '/';

    /* "folder/pattern": the folder keeps its '/', a bare pattern means the current folder. */
    char *slash = strrchr(path, '/');
    FIND_HANDLE *h = calloc(1, sizeof(FIND_HANDLE));
    h->pattern = strdup(slash ? slash + 1 : path);
    if (slash)
        slash[1] = 0;
    else
        strcpy(path, "./");
    h->folder = path;
    h->dir = opendir(path);
    if (h->dir == NULL) {
        int err = errno;
        free(h->folder);
        free(h->pattern);
        free(h);
        errno = err;
        return INVALID_HANDLE_VALUE;
    }
    if (!next_entry(h, data)) {
        FindClose(h);
        errno = ENOENT;
        return INVALID_HANDLE_VALUE;
    }
    return h;
}

int FindNextFileW(void *handle, WIN32_FIND_DATAW *data)
{
    FIND_HANDLE *h = handle;
    if (h == NULL || h == INVALID_HANDLE_VALUE)
        return 0;
    return next_entry(h, data);
}
