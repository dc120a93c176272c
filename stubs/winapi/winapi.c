/*
 * winapi.c - native stand-in for the Windows DLL entry points that NETFinder calls and that Mono
 * on Linux does not have: gdi32 AddFontResource, kernel32 WriteProfileString and the winspool.Drv
 * raw printing calls (OpenPrinterW, StartDocPrinterW, StartPagePrinter, WritePrinter,
 * EndPagePrinter, EndDocPrinter, ClosePrinter). NETFinder's App.config maps the three DLL names to
 * libwinapi.so with Mono <dllmap> entries; NETFinder.vbproj builds it with gcc.
 *
 * AddFontResource  adds the file to this process's fonts through fontconfig (the font list that
 *                  libgdiplus reads) and returns the number of fonts added: 0 when it is no font.
 * WriteProfileString  sets key=value in section [section] of %windir%/win.ini.
 * winspool         OpenPrinterW accepts the name of an installed (CUPS) printer; each document
 *                  (StartDocPrinterW ... EndDocPrinter) becomes one file <printer>-<n>.prn holding
 *                  the raw bytes written, in the folder named by the environment variable
 *                  WINSPOOL_DIR.
 */
#include <dlfcn.h>
#include <errno.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static void *lib(const char *name)
{
    return dlopen(name, RTLD_LAZY | RTLD_GLOBAL);
}

/* ---- gdi32 ---- */

int AddFontResource(const char *path)
{
    char unix_path[4096];
    snprintf(unix_path, sizeof unix_path, "%s", path ? path : "");
    for (char *p = unix_path; *p; p++)     /* Windows takes a backslash as well as / between folders */
        if (*p == '\\')
            *p = '/';
    void *fc = lib("libfontconfig.so.1");
    int (*add)(void *, const char *) = fc ? (int (*)(void *, const char *))dlsym(fc, "FcConfigAppFontAddFile") : NULL;
    if (!path || !add)
        return 0;
    return add(NULL, unix_path) ? 1 : 0;
}

/* ---- kernel32 ---- */

int WriteProfileString(const char *section, const char *key, const char *value)
{
    const char *windir = getenv("windir");
    char path[4096], line[4096];
    char *text = NULL;
    size_t len = 0;
    int in_section = 0, found_section = 0, done = 0;
    if (!windir || !section || !key || !value) {
        errno = EINVAL;
        return 0;
    }
    snprintf(path, sizeof path, "%s/win.ini", windir);
    FILE *out = open_memstream(&text, &len);
    FILE *in = fopen(path, "r");
    while (in && fgets(line, sizeof line, in)) {
        char *p = line + strspn(line, " \t");
        if (*p == '[') {
            if (in_section && !done) {          /* key not in its section yet: add it at the end */
                fprintf(out, "%s=%s\n", key, value);
                done = 1;
            }
            char *end = strchr(p, ']');
            in_section = end && (size_t)(end - p - 1) == strlen(section) && !strncasecmp(p + 1, section, strlen(section));
            found_section |= in_section;
        } else if (in_section && !done && !strncasecmp(p, key, strlen(key)) && p[strlen(key) + strspn(p + strlen(key), " \t")] == '=') {
            fprintf(out, "%s=%s\n", key, value);  /* replace the key's value */
            done = 1;
            continue;
        }
        fputs(line, out);
    }
    if (in)
        fclose(in);
    if (!done && !found_section)
        fprintf(out, "[%s]\n", section);
    if (!done)
        fprintf(out, "%s=%s\n", key, value);
    fclose(out);
    FILE *f = fopen(path, "w");
    int ok = f && fwrite(text, 1, len, f) == len;
    if (f && fclose(f) != 0)
        ok = 0;
    free(text);
    return ok;
}

/* ---- winspool.Drv ---- */

typedef struct {
    char name[512];
    FILE *job;
} PRINTER;

typedef struct {
    const uint16_t *pDocName;
    const uint16_t *pOutputFile;
    const uint16_t *pDatatype;
} DOC_INFO_1W;

static void utf16_to_utf8(const uint16_t *s, char *out, size_t size)
{
    size_t n = 0;
    for (; s && *s && n + 4 < size; s++) {
        uint32_t c = *s;
        if (c >= 0xD800 && c < 0xDC00 && s[1] >= 0xDC00 && s[1] < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (*++s - 0xDC00);
        if (c < 0x80) {
            out[n++] = (char)c;
        } else if (c < 0x800) {
            out[n++] = (char)(0xC0 | c >> 6);
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else if (c < 0x10000) {
            out[n++] = (char)(0xE0 | c >> 12);
            out[n++] = (char)(0x80 | ((c >> 6) & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else {
            out[n++] = (char)(0xF0 | c >> 18);
            out[n++] = (char)(0x80 | ((c >> 12) & 0x3F));
            out[n++] = (char)(0x80 | ((c >> 6) & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        }
    }
    out[n] = 0;
}

/* A printer is installed when CUPS knows a queue of that name. */
static int installed(const char *name)
{
    void *cups = lib("libcups.so.2");
    void *(*get)(void *, const char *, const char *) = cups ? (void *(*)(void *, const char *, const char *))dlsym(cups, "cupsGetNamedDest") : NULL;
    void (*release)(int, void *) = cups ? (void (*)(int, void *))dlsym(cups, "cupsFreeDests") : NULL;
    void *dest = get ? get(NULL, name, NULL) : NULL;
    if (dest && release)
        release(1, dest);
    return dest != NULL;
}

int OpenPrinterW(const uint16_t *name, PRINTER **handle, void *defaults)
{
    char utf8[512];
    (void)defaults;
    utf16_to_utf8(name, utf8, sizeof utf8);
    if (!handle || !*utf8 || strchr(utf8, '/') || !installed(utf8)) {
        errno = ENOENT;     /* ERROR_INVALID_PRINTER_NAME */
        return 0;
    }
    *handle = calloc(1, sizeof(PRINTER));
    strcpy((*handle)->name, utf8);
    return 1;
}

int StartDocPrinterW(PRINTER *h, int level, DOC_INFO_1W *info)
{
    const char *dir = getenv("WINSPOOL_DIR");
    char path[4096];
    (void)info;
    if (!h || h->job || level != 1 || !dir || !*dir) {
        errno = EINVAL;
        return 0;
    }
    for (int n = 1; n < 1000000; n++) {       /* the first free <printer>-<n>.prn is this job */
        snprintf(path, sizeof path, "%s/%s-%d.prn", dir, h->name, n);
        h->job = fopen(path, "wbx");
        if (h->job)
            return n;
        if (errno != EEXIST)
            return 0;
    }
    return 0;
}

int StartPagePrinter(PRINTER *h)
{
    return h && h->job;
}

int WritePrinter(PRINTER *h, const void *bytes, int count, int *written)
{
    if (written)
        *written = 0;
    if (!h || !h->job || count < 0)
        return 0;
    size_t n = fwrite(bytes, 1, (size_t)count, h->job);
    if (written)
        *written = (int)n;
    return n == (size_t)count;
}

int EndPagePrinter(PRINTER *h)
{
    return h && h->job && fflush(h->job) == 0;
}

int EndDocPrinter(PRINTER *h)
{
    if (!h || !h->job)
        return 0;
    int ok = fclose(h->job) == 0;
    h->job = NULL;
    return ok;
}

int ClosePrinter(PRINTER *h)
{
    if (!h)
        return 0;
    if (h->job)
        fclose(h->job);
    free(h);
    return 1;
}
