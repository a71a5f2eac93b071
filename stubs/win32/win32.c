/*
 * Stand-in for the Windows DLL functions that the suite declares (kernel32's INI functions
 * first). Mono maps the DLL names of the Declare statements to this library through the
 * dllmap of each assembly's .config file (stubs/win32/dllmap.config).
 *
 * The INI functions read and write real INI files: sections and keys are matched without
 * regard to case, values are trimmed, and Windows paths (backslashes, mixed-case names) are
 * resolved on the Linux file system the way MONO_IOMAP=all resolves them for managed code.
 *
 * winhttp's proxy functions report a machine without proxy settings; mpr's WNetGetUniversalName
 * (at the end) finds no network drive.
 */
#include <ctype.h>
#include <dirent.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <unistd.h>

#define PATH_LEN 4096

/* Turns a Windows path into a Linux one: backslashes become slashes, a drive letter is
 * dropped, and each part that does not exist as written is looked up without regard to case. */
static void resolve_path(const char *in, char *out)
{
    char tmp[PATH_LEN];
    size_t i, n = strlen(in);
    if (n >= PATH_LEN) n = PATH_LEN - 1;
    for (i = 0; i < n; i++) tmp[i] = in[i] == '\\' ? '/' : in[i];
    tmp[n] = 0;
    char *p = tmp;
    if (isalpha((unsigned char)p[0]) && p[1] == ':') p += 2;
    struct stat st;
    if (stat(p, &st) == 0) { strcpy(out, p); return; }

    out[0] = 0;
    if (p[0] == '/') strcpy(out, "/");
    char *save = NULL;
    int missing = 0;
    for (char *part = strtok_r(p, "/", &save); part; part = strtok_r(NULL, "/", &save)) {
        char candidate[PATH_LEN];
        size_t len = strlen(out);
        snprintf(candidate, sizeof candidate, "%s%s%s", out,
                 (len && out[len - 1] != '/') ? "/" : "", part);
        if (!missing && stat(candidate, &st) != 0) {
            DIR *d = opendir(out[0] ? out : ".");
            const char *found = NULL;
            struct dirent *e;
            if (d) {
                while ((e = readdir(d)) != NULL)
                    if (strcasecmp(e->d_name, part) == 0) { found = e->d_name; break; }
            }
            if (found)
                snprintf(candidate, sizeof candidate, "%s%s%s", out,
                         (len && out[len - 1] != '/') ? "/" : "", found);
            else
                missing = 1;
            if (d) closedir(d);
        }
        strcpy(out, candidate);
    }
}

/* Reads a whole file; returns NULL when it cannot be read. */
static char *read_file(const char *path, size_t *size)
{
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long len = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *buf = malloc(len + 1);
    if (len > 0 && fread(buf, 1, len, f) != (size_t)len) { fclose(f); free(buf); return NULL; }
    buf[len] = 0;
    fclose(f);
    if (size) *size = len;
    return buf;
}

static char *trim(char *s)
{
    while (*s == ' ' || *s == '\t') s++;
    char *e = s + strlen(s);
    while (e > s && (e[-1] == ' ' || e[-1] == '\t' || e[-1] == '\r' || e[-1] == '\n')) e--;
    *e = 0;
    return s;
}

/* One line of the file: its text, and for a section header or a key its name and value. */
typedef struct {
    char *text;
    char *section;  /* set on a [section] line */
    char *key;      /* set on a key=value line */
    char *value;
} line_t;

typedef struct {
    line_t *lines;
    int count;
    const char *eol;
} ini_t;

static void ini_parse(ini_t *ini, char *data)
{
    ini->lines = NULL;
    ini->count = 0;
    ini->eol = (data && strstr(data, "\r\n")) ? "\r\n" : (data && *data ? "\n" : "\r\n");
    if (!data) return;
    char *p = data;
    while (*p) {
        char *nl = strchr(p, '\n');
        if (nl) *nl = 0;
        size_t l = strlen(p);
        if (l && p[l - 1] == '\r') p[l - 1] = 0;
        ini->lines = realloc(ini->lines, sizeof(line_t) * (ini->count + 1));
        line_t *ln = &ini->lines[ini->count++];
        memset(ln, 0, sizeof *ln);
        ln->text = strdup(p);
        char *copy = strdup(p);
        char *t = trim(copy);
        if (*t == '[') {
            char *end = strchr(t, ']');
            if (end) { *end = 0; ln->section = strdup(trim(t + 1)); }
        } else if (*t && *t != ';') {
            char *eq = strchr(t, '=');
            if (eq) {
                *eq = 0;
                ln->key = strdup(trim(t));
                char *v = trim(eq + 1);
                size_t vl = strlen(v);
                if (vl >= 2 && ((v[0] == '"' && v[vl - 1] == '"') || (v[0] == '\'' && v[vl - 1] == '\''))) {
                    v[vl - 1] = 0;
                    v++;
                }
                ln->value = strdup(v);
            }
        }
        free(copy);
        if (!nl) break;
        p = nl + 1;
    }
}

static void ini_free(ini_t *ini)
{
    for (int i = 0; i < ini->count; i++) {
        free(ini->lines[i].text);
        free(ini->lines[i].section);
        free(ini->lines[i].key);
        free(ini->lines[i].value);
    }
    free(ini->lines);
}

static int ini_load(ini_t *ini, const char *file)
{
    char path[PATH_LEN];
    resolve_path(file, path);
    char *data = read_file(path, NULL);
    ini_parse(ini, data);
    int ok = data != NULL;
    free(data);
    return ok;
}

/* Index of the [section] line, or -1. */
static int find_section(ini_t *ini, const char *section)
{
    for (int i = 0; i < ini->count; i++)
        if (ini->lines[i].section && strcasecmp(ini->lines[i].section, section) == 0) return i;
    return -1;
}

/* Index of the key line inside the section starting at sec, or -1. */
static int find_key(ini_t *ini, int sec, const char *key)
{
    for (int i = sec + 1; i < ini->count && !ini->lines[i].section; i++)
        if (ini->lines[i].key && strcasecmp(ini->lines[i].key, key) == 0) return i;
    return -1;
}

/* Copies a list of names, each ended by a NUL, the list ended by a second NUL. */
static unsigned int copy_list(char **names, int n, char *buf, unsigned int size)
{
    unsigned int pos = 0;
    if (size < 2) { if (size) buf[0] = 0; return 0; }
    for (int i = 0; i < n; i++) {
        size_t l = strlen(names[i]);
        if (pos + l + 2 > size) {
            size_t room = size - pos - 2;
            memcpy(buf + pos, names[i], room);
            buf[size - 2] = 0;
            buf[size - 1] = 0;
            return size - 2;
        }
        memcpy(buf + pos, names[i], l + 1);
        pos += l + 1;
    }
    buf[pos] = 0;
    if (pos == 0) buf[1] = 0;
    return pos;
}

static unsigned int copy_value(const char *value, char *buf, unsigned int size)
{
    if (size == 0) return 0;
    size_t l = strlen(value);
    if (l >= size) l = size - 1;
    memcpy(buf, value, l);
    buf[l] = 0;
    return (unsigned int)l;
}

unsigned int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    ini_t ini;
    unsigned int r;
    ini_load(&ini, file ? file : "win.ini");
    if (!section) {
        char **names = malloc(sizeof(char *) * (ini.count + 1));
        int n = 0;
        for (int i = 0; i < ini.count; i++) if (ini.lines[i].section) names[n++] = ini.lines[i].section;
        r = copy_list(names, n, buf, size);
        free(names);
    } else if (!key) {
        char **names = malloc(sizeof(char *) * (ini.count + 1));
        int n = 0, sec = find_section(&ini, section);
        if (sec >= 0)
            for (int i = sec + 1; i < ini.count && !ini.lines[i].section; i++)
                if (ini.lines[i].key) names[n++] = ini.lines[i].key;
        r = copy_list(names, n, buf, size);
        free(names);
    } else {
        int sec = find_section(&ini, section);
        int k = sec >= 0 ? find_key(&ini, sec, key) : -1;
        if (k >= 0) {
            r = copy_value(ini.lines[k].value, buf, size);
        } else {
            char *d = strdup(def ? def : "");
            size_t l = strlen(d);
            while (l && (d[l - 1] == ' ' || d[l - 1] == '\t')) d[--l] = 0;
            r = copy_value(d, buf, size);
            free(d);
        }
    }
    ini_free(&ini);
    return r;
}

unsigned int GetPrivateProfileSectionNamesA(char *buf, unsigned int size, const char *file)
{
    return GetPrivateProfileStringA(NULL, NULL, NULL, buf, size, file);
}

int GetPrivateProfileIntA(const char *section, const char *key, int def, const char *file)
{
    char buf[64];
    char defs[32];
    snprintf(defs, sizeof defs, "%d", def);
    GetPrivateProfileStringA(section, key, defs, buf, sizeof buf, file);
    return atoi(buf);
}

long WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    if (!section || !file) return 0;
    char path[PATH_LEN];
    resolve_path(file, path);
    ini_t ini;
    char *data = read_file(path, NULL);
    ini_parse(&ini, data);
    free(data);

    int sec = find_section(&ini, section);
    int skip_from = -1, skip_to = -1;          /* lines left out of the new file */
    int insert_at = -1;                        /* line before which a new line goes */
    char *newline = NULL;
    int new_section = 0;

    if (!key) {
        if (sec >= 0) {
            skip_from = sec;
            skip_to = sec + 1;
            while (skip_to < ini.count && !ini.lines[skip_to].section) skip_to++;
        }
    } else {
        int k = sec >= 0 ? find_key(&ini, sec, key) : -1;
        if (!value) {
            if (k >= 0) { skip_from = k; skip_to = k + 1; }
        } else {
            size_t l = strlen(key) + strlen(value) + 2;
            newline = malloc(l);
            snprintf(newline, l, "%s=%s", key, value);
            if (k >= 0) {
                skip_from = k; skip_to = k + 1; insert_at = k;
            } else if (sec >= 0) {
                /* after the last non-blank line of the section */
                int last = sec;
                for (int i = sec + 1; i < ini.count && !ini.lines[i].section; i++)
                    if (*ini.lines[i].text && strspn(ini.lines[i].text, " \t") != strlen(ini.lines[i].text)) last = i;
                insert_at = last + 1;
            } else {
                new_section = 1;
                insert_at = ini.count;
            }
        }
    }

    FILE *f = fopen(path, "wb");
    if (!f) { free(newline); ini_free(&ini); return 0; }
    for (int i = 0; i <= ini.count; i++) {
        if (i == insert_at && newline) {
            if (new_section) {
                if (ini.count && *ini.lines[ini.count - 1].text) fputs(ini.eol, f);
                fprintf(f, "[%s]%s", section, ini.eol);
            }
            fprintf(f, "%s%s", newline, ini.eol);
        }
        if (i == ini.count) break;
        if (i >= skip_from && i < skip_to) continue;
        fprintf(f, "%s%s", ini.lines[i].text, ini.eol);
    }
    fclose(f);
    free(newline);
    ini_free(&ini);
    return 1;
}

/* kernel32 AttachConsole / FreeConsole (012's help text): a process started from a terminal
   already writes to it, so attaching to the parent's console and leaving it succeed at once. */
int AttachConsole(int process_id)
{
    (void)process_id;
    return 1;
}

int FreeConsole(void)
{
    return 1;
}

/* ---- winhttp: the proxy settings of the machine (WinHttpVB.vb) ----
 * There is no Internet Explorer configuration and no proxy auto-configuration here: the
 * current user has no proxy set, and a proxy lookup for any address answers "no proxy"
 * (a direct connection), as WinHTTP does on a machine without proxy settings. Sessions are
 * real handles that must be closed. The strings of the structures are UTF-16 pointers. */

typedef struct {
    int fAutoDetect;
    void *lpszAutoConfigUrl;
    void *lpszProxy;
    void *lpszProxyBypass;
} WINHTTP_CURRENT_USER_IE_PROXY_CONFIG;

typedef struct {
    int dwAccessType;
    void *lpszProxy;
    void *lpszProxyBypass;
} WINHTTP_PROXY_INFO;

#define WINHTTP_ACCESS_TYPE_NO_PROXY 1
#define WINHTTP_SESSION_MAGIC 0x57485450   /* "WHTP" */

typedef struct { int magic; int access_type; } winhttp_session;

int WinHttpGetIEProxyConfigForCurrentUser(WINHTTP_CURRENT_USER_IE_PROXY_CONFIG *config)
{
    if (!config) return 0;
    memset(config, 0, sizeof *config);
    return 1;
}

void *WinHttpOpen(const void *agent, int access_type, const void *proxy, const void *bypass, int flags)
{
    (void)agent; (void)proxy; (void)bypass; (void)flags;
    winhttp_session *s = malloc(sizeof *s);
    if (!s) return NULL;
    s->magic = WINHTTP_SESSION_MAGIC;
    s->access_type = access_type;
    return s;
}

int WinHttpGetProxyForUrl(void *session, const void *url, void *options, WINHTTP_PROXY_INFO *info)
{
    winhttp_session *s = session;
    if (!s || s->magic != WINHTTP_SESSION_MAGIC || !url || !options || !info) return 0;
    info->dwAccessType = WINHTTP_ACCESS_TYPE_NO_PROXY;
    info->lpszProxy = NULL;
    info->lpszProxyBypass = NULL;
    return 1;
}

int WinHttpCloseHandle(void *handle)
{
    winhttp_session *s = handle;
    if (!s || s->magic != WINHTTP_SESSION_MAGIC) return 0;
    s->magic = 0;
    free(s);
    return 1;
}

/* No auto-configuration script is found on the network: failure, and no URL (*url NULL). */
int WinHttpDetectAutoProxyConfigUrl(int auto_detect_flags, void **url)
{
    (void)auto_detect_flags;
    if (url) *url = NULL;
    return 0;
}

/* mpr's WNetGetUniversalName at level 2 (REMOTE_NAME_INFO_LEVEL): the network name of a path.
 * No drive of this machine is mapped to a network share, so a local path gets
 * ERROR_NOT_CONNECTED; a path that is already a network one (\\server\share\rest, or with
 * slashes) is its own universal name, with \\server\share as its connection. The buffer gets
 * the three pointers of REMOTE_NAME_INFO followed by the three strings they point to. */
#define ERROR_NOT_CONNECTED 2250
#define ERROR_MORE_DATA 234
#define ERROR_BAD_DEVICE 1200
unsigned int WNetGetUniversalName(const char *local_path, unsigned int level, void *buffer, unsigned int *size)
{
    char path[PATH_LEN];
    size_t n, i, share_end, needed;
    int slashes;
    char **names;
    char *strings;
    if (!local_path || !*local_path || !size) return ERROR_BAD_DEVICE;
    n = strlen(local_path);
    if (n >= PATH_LEN) n = PATH_LEN - 1;
    for (i = 0; i < n; i++) path[i] = local_path[i] == '/' ? '\\' : local_path[i];
    path[n] = 0;
    if (n < 3 || path[0] != '\\' || path[1] != '\\') return ERROR_NOT_CONNECTED;
    if (level != 2) return ERROR_BAD_DEVICE;
    /* \\server\share ends at the fourth backslash, or at the end of the path. */
    for (i = 2, slashes = 2, share_end = n; i < n; i++)
        if (path[i] == '\\' && ++slashes == 4) { share_end = i; break; }
    needed = 3 * sizeof(char *) + (n + 1) + (share_end + 1) + (n - share_end + 1);
    if (!buffer || *size < needed) { *size = (unsigned int)needed; return ERROR_MORE_DATA; }
    names = buffer;
    strings = (char *)buffer + 3 * sizeof(char *);
    names[0] = strings;
    memcpy(strings, path, n + 1);
    strings += n + 1;
    names[1] = strings;
    memcpy(strings, path, share_end);
    strings[share_end] = 0;
    strings += share_end + 1;
    names[2] = strings;
    memcpy(strings, path + share_end, n - share_end + 1);
    return 0;
}
