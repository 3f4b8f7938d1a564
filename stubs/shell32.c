/*
 * Stand-in for SHFileOperation of the Windows shell (shell32.dll), which this machine lacks.
 * Mono loads libshell32.so from the program's folder for the DllImport of "shell32.dll" in
 * NativeMethods. It does only what frmMenu asks for: wFunc 1 moves, 2 copies and 3 deletes the
 * files listed in pFrom (UTF-16 paths, each ended by a null, the list by an empty one); moved
 * and copied files go into the folder that the first entry of pTo names. "\" in a path is a
 * separator. FOF_ALLOWUNDO has no recycle bin here: a delete removes the file.
 * Returns 0, or non-zero when an operation fails.
 */
#include <errno.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef struct {
    void *hwnd;
    unsigned int wFunc;
    const uint16_t *pFrom;
    const uint16_t *pTo;
    unsigned short fFlags;
    int fAnyOperationsAborted;
    void *hNameMappings;
    const uint16_t *lpszProgressTitle;
} SHFILEOPSTRUCTW;

enum { FO_MOVE = 1, FO_COPY = 2, FO_DELETE = 3 };

/* The path at s as UTF-8 with "/" for "\" (to be freed); *len gets its length in UTF-16 units. */
static char *path_of(const uint16_t *s, size_t *len)
{
    size_t n = 0, i;
    for (*len = 0; s[*len]; (*len)++)
        ;
    char *out = malloc(*len * 3 + 1);
    for (i = 0; i < *len; i++) {
        uint32_t c = s[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < *len && s[i + 1] >= 0xDC00 && s[i + 1] < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (s[++i] - 0xDC00);
        if (c == '\\')
            c = '/';
        if (c < 0x80) {
            out[n++] = (char)c;
        } else if (c < 0x800) {
            out[n++] = (char)(0xC0 | c >> 6);
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else if (c < 0x10000) {
            out[n++] = (char)(0xE0 | c >> 12);
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else {
            out[n++] = (char)(0xF0 | c >> 18);
            out[n++] = (char)(0x80 | (c >> 12 & 0x3F));
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        }
    }
    out[n] = 0;
    return out;
}

static int copy_file(const char *from, const char *to)
{
    char buf[65536];
    size_t n;
    int rc = 0;
    FILE *in = fopen(from, "rb"), *out;
    if (!in)
        return errno;
    out = fopen(to, "wb");
    if (!out) {
        rc = errno;
        fclose(in);
        return rc;
    }
    while ((n = fread(buf, 1, sizeof buf, in)) > 0)
        if (fwrite(buf, 1, n, out) != n) {
            rc = errno;
            break;
        }
    if (ferror(in))
        rc = EIO;
    fclose(in);
    if (fclose(out) != 0 && rc == 0)
        rc = errno;
    return rc;
}

int SHFileOperationW(SHFILEOPSTRUCTW *op)
{
    size_t len, dirlen;
    char *dir = NULL;
    int rc = 0;
    const uint16_t *p;

    if (op->wFunc != FO_DELETE) {
        if (!op->pTo)
            return EINVAL;
        dir = path_of(op->pTo, &dirlen);
    }
    for (p = op->pFrom; p && *p; p += len + 1) {
        char *from = path_of(p, &len);
        int err = 0;
        if (op->wFunc == FO_DELETE) {
            if (remove(from) != 0)
                err = errno;
        } else {
            const char *name = strrchr(from, '/');
            char *to = malloc(strlen(dir) + strlen(from) + 2);
            sprintf(to, "%s/%s", dir, name ? name + 1 : from);
            if (op->wFunc == FO_COPY) {
                err = copy_file(from, to);
            } else if (rename(from, to) != 0) {
                err = errno;
                if (err == EXDEV && (err = copy_file(from, to)) == 0 && remove(from) != 0)
                    err = errno;
            }
            free(to);
        }
        if (err)
            rc = err;
        free(from);
    }
    free(dir);
    return rc;
}
