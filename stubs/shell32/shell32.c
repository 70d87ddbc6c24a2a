/*
 * Stand-in for Windows' shell32.dll (Linux has none): Mono loads this library, built as
 * libshell32.so beside WL21MM.exe, for mdlWL100FileIO's Declare of SHFileOperation.
 * Only FO_COPY is done, the one operation the program calls: each file of the
 * double-null-terminated pFrom list is copied to pTo. Windows path separators ("\") are
 * read as "/". Returns 0 on success, non-zero when a copy fails.
 * The structure mirrors the program's SHFILEOPSTRUCT as Mono lays it out.
 */
#include <stdio.h>
#include <string.h>
#include <stdlib.h>

#define FO_COPY 2

typedef struct {
    void *hWnd;
    int wFunc;
    const char *pFrom;
    const char *pTo;
    int fFlags;
    int fAnyOperationsAborted;
    void *hNameMappings;
    const char *lpszProgressTitle;
} SHFILEOPSTRUCT;

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

static int copy_file(const char *from, const char *to)
{
    char *src = unix_path(from), *dst = unix_path(to);
    FILE *in = fopen(src, "rb"), *out = NULL;
    char buf[8192];
    size_t n;
    int ret = 1;

    if (in && (out = fopen(dst, "wb"))) {
        ret = 0;
        while ((n = fread(buf, 1, sizeof buf, in)) > 0)
            if (fwrite(buf, 1, n, out) != n)
                ret = 1;
    }
    if (in)
        fclose(in);
    if (out && fclose(out) != 0)
        ret = 1;
    free(src);
    free(dst);
    return ret;
}

int SHFileOperation(SHFILEOPSTRUCT *op)
{
    const char *from;
    int ret = 0;

    if (op->wFunc != FO_COPY || !op->pFrom || !op->pTo)
        return 1;
    for (from = op->pFrom; *from; from += strlen(from) + 1)
        if (copy_file(from, op->pTo) != 0)
            ret = 1;
    op->fAnyOperationsAborted = 0;
    return ret;
}
