/*
 * Stand-in for winspool.Drv, the Windows spooler calls CPrinterHelper (src/CPrint.Receipt.vb) uses for raw
 * printing (the cash drawer kick). There is no spooler here: the raw bytes of each job are appended
 * to a file named after the printer in the folder $SALONPILOT_PRINT_DIR (default
 * /tmp/salonpilot-print), byte for byte.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>

typedef struct { char path[1400]; FILE *out; } Printer;

int OpenPrinterA(const char *name, Printer **handle, void *defaults) {
    const char *dir = getenv("SALONPILOT_PRINT_DIR");
    char file[256]; size_t i; Printer *p;
    if (!handle || !name || !*name) return 0;
    if (!dir || !*dir) dir = "/tmp/salonpilot-print";
    mkdir(dir, 0777);
    snprintf(file, sizeof file, "%s", name);
    for (i = 0; file[i]; i++) if (file[i] == '/' || file[i] == '\\' || file[i] == ':') file[i] = '_';
    p = calloc(1, sizeof(Printer));
    snprintf(p->path, sizeof p->path, "%s/%s", dir, file);
    *handle = p;
    return 1;
}

int StartDocPrinterA(Printer *p, int level, void *docInfo) {
    if (!p) return 0;
    if (!p->out) p->out = fopen(p->path, "ab");
    return p->out != NULL;
}

int StartPagePrinter(Printer *p) { return p && p->out; }

int WritePrinter(Printer *p, const void *bytes, int count, int *written) {
    size_t n;
    if (written) *written = 0;
    if (!p || !p->out || count < 0) return 0;
    n = fwrite(bytes, 1, (size_t)count, p->out);
    fflush(p->out);
    if (written) *written = (int)n;
    return n == (size_t)count;
}

int EndPagePrinter(Printer *p) { return p != NULL; }

int EndDocPrinter(Printer *p) {
    if (!p || !p->out) return 0;
    fclose(p->out);
    p->out = NULL;
    return 1;
}

int ClosePrinter(Printer *p) {
    if (!p) return 0;
    if (p->out) fclose(p->out);
    free(p);
    return 1;
}
