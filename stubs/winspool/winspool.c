/*
 * Stand-in for the Windows spooler (winspool.drv), for this project's tests and runs under Mono.
 * Only the calls DirectPrinter.vb makes through DllImport("winspool.Drv"). Each raw job is written
 * to its own file in a spool folder: $WINSPOOL_SPOOL_DIR, or /tmp/winspool-spool when unset,
 * named <printer>-<seq>.prn with seq counting up from 000001 per printer.
 *
 * Build: gcc -shared -fPIC -O2 -Wall -o libwinspool.so winspool.c   (or: make)
 * Mono maps it in the exe's .config: <dllmap dll="winspool.Drv" target="libwinspool.so"/>
 *
 * DirectPrinter declares the calls with CharSet.Unicode, so strings arrive as UTF-16 (2 bytes a
 * char); Boolean results are 4-byte BOOLs. SetLastError:=True makes Mono keep errno after each
 * call, so failures set errno.
 */
#include <errno.h>
#include <fcntl.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

typedef int32_t BOOL;
typedef uint16_t WCHAR;

/* DirectPrinter.DOCINFOW: three LPWStr fields, read as DOC_INFO_1W (level 1). */
typedef struct {
    WCHAR *pDocName;
    WCHAR *pOutputFile;
    WCHAR *pDataType;
} DOC_INFO_1W;

typedef struct {
    char name[256]; /* printer name made safe for a file name */
    int fd;         /* open job file, -1 between jobs */
    int32_t job;
} PRINTER;

static const char *spool_dir(void)
{
    const char *dir = getenv("WINSPOOL_SPOOL_DIR");
    if (dir == NULL || dir[0] == '\0')
        dir = "/tmp/winspool-spool";
    mkdir(dir, 0777);
    return dir;
}

BOOL OpenPrinterW(const WCHAR *pPrinterName, void **phPrinter, int32_t pDefault)
{
    (void)pDefault;
    PRINTER *p = calloc(1, sizeof(PRINTER));
    if (p == NULL)
        return 0;
    size_t n = 0;
    /* Keep ASCII letters, digits and . - _ ; anything else (\, /, spaces, non-ASCII) becomes _. */
    for (; pPrinterName != NULL && pPrinterName[n] != 0 && n < sizeof(p->name) - 1; n++) {
        WCHAR c = pPrinterName[n];
        int keep = (c >= 'a' && c <= 'z') || (c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') ||
                   c == '.' || c == '-' || c == '_';
        p->name[n] = keep ? (char)c : '_';
    }
    if (n == 0)
        strcpy(p->name, "default");
    p->fd = -1;
    *phPrinter = p;
    return 1;
}

/* Returns the job id (non-zero) like the real call; DirectPrinter reads it as a BOOL. */
int32_t StartDocPrinterW(void *hPrinter, int32_t level, DOC_INFO_1W *pDocInfo)
{
    (void)level;
    (void)pDocInfo;
    PRINTER *p = hPrinter;
    if (p == NULL) {
        errno = EBADF;
        return 0;
    }
    const char *dir = spool_dir();
    char path[4096];
    /* The first free sequence number after the files already there; O_EXCL so no job is lost. */
    for (int32_t seq = 1; seq < 1000000; seq++) {
        snprintf(path, sizeof(path), "%s/%s-%06d.prn", dir, p->name, (int)seq);
        p->fd = open(path, O_WRONLY | O_CREAT | O_EXCL, 0666);
        if (p->fd >= 0) {
            p->job = seq;
            return seq;
        }
        if (errno != EEXIST)
            return 0;
    }
    return 0;
}

BOOL StartPagePrinter(void *hPrinter)
{
    return hPrinter != NULL;
}

BOOL WritePrinter(void *hPrinter, const void *pBuf, int32_t cbBuf, int32_t *pcWritten)
{
    PRINTER *p = hPrinter;
    *pcWritten = 0;
    if (p == NULL || p->fd < 0) {
        errno = EBADF;
        return 0;
    }
    const char *b = pBuf;
    int32_t done = 0;
    while (done < cbBuf) {
        ssize_t w = write(p->fd, b + done, (size_t)(cbBuf - done));
        if (w < 0) {
            if (errno == EINTR)
                continue;
            *pcWritten = done;
            return 0;
        }
        done += (int32_t)w;
    }
    *pcWritten = done;
    return 1;
}

BOOL EndPagePrinter(void *hPrinter)
{
    return hPrinter != NULL;
}

BOOL EndDocPrinter(void *hPrinter)
{
    PRINTER *p = hPrinter;
    if (p == NULL || p->fd < 0) {
        errno = EBADF;
        return 0;
    }
    int r = close(p->fd);
    p->fd = -1;
    return r == 0;
}

BOOL ClosePrinter(void *hPrinter)
{
    PRINTER *p = hPrinter;
    if (p == NULL) {
        errno = EBADF;
        return 0;
    }
    if (p->fd >= 0)
        close(p->fd);
    free(p);
    return 1;
}
