/* Stands in for the Windows DLL functions the program calls, loaded by Mono through <dllmap> in App.exe.config:
 * kernel32 GetPrivateProfileStringA / GetPrivateProfileIntA / WritePrivateProfileStringA (INI files, read and
 * written in place) and winspool OpenPrinterW / StartDocPrinterW / StartPagePrinter / WritePrinter / EndPagePrinter /
 * EndDocPrinter / ClosePrinter (raw bytes appended to a file standing for the printer port: "<printer name>.prn"
 * in the folder that the WINSPOOL_DIR environment variable names, else the current folder).
 * Build: gcc -shared -fPIC -O2 -o libwinapi.so winapi.c */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>
#include <ctype.h>

/* ---- INI files ---- */
typedef struct { char **v; int n; } lines_t;

/* Windows file names take '\\' as a separator too */
static FILE *open_file(const char *file, const char *mode) {
    char path[4096];
    snprintf(path, sizeof path, "%s", file);
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    return fopen(path, mode);
}

static void read_lines(const char *file, lines_t *l) {
    l->v = NULL; l->n = 0;
    FILE *f = open_file(file, "r");
    if (!f) return;
    char buf[4096];
    while (fgets(buf, sizeof buf, f)) {
        size_t k = strlen(buf);
        while (k && (buf[k - 1] == '\n' || buf[k - 1] == '\r')) buf[--k] = 0;
        l->v = realloc(l->v, sizeof(char *) * (l->n + 1));
        l->v[l->n++] = strdup(buf);
    }
    fclose(f);
}

static void free_lines(lines_t *l) {
    for (int i = 0; i < l->n; i++) free(l->v[i]);
    free(l->v);
}

static char *trim(char *s) {
    while (isspace((unsigned char)*s)) s++;
    char *e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* section header "[name]": copies the name into out and returns 1 */
static int is_section(const char *line, char *out, size_t size) {
    char tmp[4096]; strncpy(tmp, line, sizeof tmp - 1); tmp[sizeof tmp - 1] = 0;
    char *s = trim(tmp);
    if (*s != '[') return 0;
    char *e = strchr(s, ']');
    if (!e) return 0;
    *e = 0;
    snprintf(out, size, "%s", trim(s + 1));
    return 1;
}

/* "key=value": returns 1 when the line's key is `key`, with the value copied into out */
static int key_matches(const char *line, const char *key, char *out, size_t size) {
    char tmp[4096]; strncpy(tmp, line, sizeof tmp - 1); tmp[sizeof tmp - 1] = 0;
    char *eq = strchr(tmp, '=');
    if (!eq) return 0;
    *eq = 0;
    if (strcasecmp(trim(tmp), key) != 0) return 0;
    if (out) {
        char *v = trim(eq + 1);
        size_t k = strlen(v);
        if (k >= 2 && ((v[0] == '"' && v[k - 1] == '"') || (v[0] == '\'' && v[k - 1] == '\''))) { v[k - 1] = 0; v++; }
        snprintf(out, size, "%s", v);
    }
    return 1;
}

/* finds the value of section/key; returns 1 when found */
static int ini_lookup(const char *section, const char *key, const char *file, char *out, size_t size) {
    lines_t l; read_lines(file, &l);
    char name[4096]; int in = 0, found = 0;
    for (int i = 0; i < l.n && !found; i++) {
        if (is_section(l.v[i], name, sizeof name)) in = strcasecmp(name, section) == 0;
        else if (in && key_matches(l.v[i], key, out, size)) found = 1;
    }
    free_lines(&l);
    return found;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def, char *ret, int size, const char *file) {
    if (!ret || size <= 0) return 0;
    char value[4096];
    if (!section || !key || !file || !ini_lookup(section, key, file, value, sizeof value))
        snprintf(value, sizeof value, "%s", def ? def : "");
    snprintf(ret, size, "%s", value);
    return (int)strlen(ret);
}

int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file) {
    char value[4096];
    if (!section || !key || !file || !ini_lookup(section, key, file, value, sizeof value)) return def;
    return (int)strtol(value, NULL, 10);
}

/* key NULL deletes the section, value NULL deletes the key, section NULL only flushes (nothing is cached) */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file) {
    if (!file) return 0;
    if (!section) return 1;
    lines_t l; read_lines(file, &l);
    FILE *f = open_file(file, "w");
    if (!f) { free_lines(&l); return 0; }
    char name[4096]; int in = 0, seen = 0, done = 0;
    for (int i = 0; i < l.n; i++) {
        if (is_section(l.v[i], name, sizeof name)) {
            if (in && !done && key && value) { fprintf(f, "%s=%s\n", key, value); done = 1; }
            in = strcasecmp(name, section) == 0;
            if (in) seen = 1;
            if (in && !key) continue;
        } else if (in) {
            if (!key) continue;
            if (key_matches(l.v[i], key, NULL, 0)) {
                if (value && !done) { fprintf(f, "%s=%s\n", key, value); done = 1; }
                continue;
            }
        }
        fprintf(f, "%s\n", l.v[i]);
    }
    if (key && value && !done) {
        if (!seen) fprintf(f, "[%s]\n", section);
        fprintf(f, "%s=%s\n", key, value);
    }
    fclose(f);
    free_lines(&l);
    return 1;
}

/* ---- winspool: raw bytes to a file standing for the printer port ---- */
typedef struct { uint16_t *name; uint16_t *output; uint16_t *type; } DOC_INFO_1W;

/* The printer name is a VB Declare string (ByVal String = VBByRefStr), which Mono passes as UTF-8 even for
 * Declare Unicode. */
int OpenPrinterW(const char *printer, void **handle, int64_t defaults) {
    char name[1024], path[2048];
    snprintf(name, sizeof name, "%s", printer ? printer : "");
    if (!*name || !handle) return 0;
    for (char *p = name; *p; p++) if (*p == '/' || *p == '\\' || *p == ':') *p = '_';
    const char *dir = getenv("WINSPOOL_DIR");
    snprintf(path, sizeof path, "%s/%s.prn", dir && *dir ? dir : ".", name);
    FILE *f = fopen(path, "ab");
    *handle = f;
    return f != NULL;
}

int StartDocPrinterW(void *handle, int level, DOC_INFO_1W *info) { return handle != NULL; }
int StartPagePrinter(void *handle) { return handle != NULL; }
int EndPagePrinter(void *handle) { return handle != NULL; }
int EndDocPrinter(void *handle) { return handle && fflush((FILE *)handle) == 0; }

int WritePrinter(void *handle, const void *bytes, int count, int *written) {
    if (!handle || count < 0) return 0;
    size_t n = fwrite(bytes, 1, (size_t)count, (FILE *)handle);
    if (written) *written = (int)n;
    return n == (size_t)count;
}

int ClosePrinter(void *handle) { return handle && fclose((FILE *)handle) == 0; }
