/*
 * Native stand-in, under Mono, for the Windows DLL functions that the program declares:
 * kernel32's GetPrivateProfileStringA / WritePrivateProfileStringA (INI files), advapi32's
 * RegOpenKeyA / RegCreateKeyA / RegCloseKey / RegQueryValueExA / RegSetValueExA (the registry,
 * kept in a plain file of its own, ~/.draroNia-registry) and iphlpapi's SendARP (read from the
 * machine's neighbour table and interfaces; it sends nothing). App.config maps the three DLL
 * names to this library. Strings are UTF-8, as Mono passes them.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>
#include <arpa/inet.h>
#include <ifaddrs.h>

#define ERROR_FILE_NOT_FOUND 2
#define ERROR_INVALID_HANDLE 6
#define ERROR_INVALID_PARAMETER 87
#define ERROR_BAD_NET_NAME 67
#define ERROR_BUFFER_OVERFLOW 111
#define ERROR_MORE_DATA 234

/* ---- shared helpers ---- */

typedef struct { char **items; int count; } lines_t;

static void lines_insert(lines_t *l, int at, char *s)
{
    l->items = realloc(l->items, sizeof(char *) * (l->count + 1));
    memmove(l->items + at + 1, l->items + at, sizeof(char *) * (l->count - at));
    l->items[at] = s;
    l->count++;
}

static void lines_free(lines_t *l)
{
    for (int i = 0; i < l->count; i++) free(l->items[i]);
    free(l->items);
}

/* Reads a file's lines without their CR/LF; a missing file gives no lines. */
static lines_t read_lines(const char *path)
{
    lines_t l = { NULL, 0 };
    FILE *f = fopen(path, "r");
    if (!f) return l;
    char *buf = NULL;
    size_t cap = 0;
    ssize_t n;
    while ((n = getline(&buf, &cap, f)) >= 0) {
        while (n > 0 && (buf[n - 1] == '\n' || buf[n - 1] == '\r')) n--;
        lines_insert(&l, l.count, strndup(buf, n));
    }
    free(buf);
    fclose(f);
    return l;
}

static int write_lines(const char *path, lines_t *l)
{
    FILE *f = fopen(path, "w");
    if (!f) return 0;
    for (int i = 0; i < l->count; i++) fprintf(f, "%s\n", l->items[i]);
    fclose(f);
    return 1;
}

static char *dup_printf(const char *fmt, const char *a, const char *b)
{
    size_t n = strlen(fmt) + strlen(a) + strlen(b);
    char *s = malloc(n);
    snprintf(s, n, fmt, a, b);
    return s;
}

/* ---- kernel32: INI files ---- */

/* Copies s[0..n) with blanks cut from both ends. */
static char *trimmed(const char *s, size_t n)
{
    while (n > 0 && (*s == ' ' || *s == '\t')) { s++; n--; }
    while (n > 0 && (s[n - 1] == ' ' || s[n - 1] == '\t')) n--;
    return strndup(s, n);
}

/* The section name of a "[name]" line, or NULL for any other line. */
static char *section_of(const char *line)
{
    while (*line == ' ' || *line == '\t') line++;
    if (*line != '[') return NULL;
    const char *end = strchr(line, ']');
    return trimmed(line + 1, end ? (size_t)(end - line - 1) : strlen(line + 1));
}

/* Whether a "key=value" line has this key; *value gets the value's start when it has. */
static int line_has_key(const char *line, const char *key, const char **value)
{
    const char *eq = strchr(line, '=');
    if (!eq) return 0;
    char *k = trimmed(line, eq - line);
    int same = strcasecmp(k, key) == 0;
    free(k);
    if (same && value) *value = eq + 1;
    return same;
}

/* The program builds BasePath & "\SuClient.ini": '\' is a folder separator. */
static char *unix_path(const char *path)
{
    char *p = strdup(path);
    for (char *c = p; *c; c++) if (*c == '\\') *c = '/';
    return p;
}

/* Index of the line of [section], or -1. */
static int find_section(lines_t *l, const char *section)
{
    for (int i = 0; i < l->count; i++) {
        char *name = section_of(l->items[i]);
        int same = name && strcasecmp(name, section) == 0;
        free(name);
        if (same) return i;
    }
    return -1;
}

/* The end (exclusive) of the section whose header is at line start. */
static int section_end(lines_t *l, int start)
{
    int i = start + 1;
    for (; i < l->count; i++) {
        char *name = section_of(l->items[i]);
        int header = name != NULL;
        free(name);
        if (header) break;
    }
    return i;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *ret, int size, const char *file)
{
    if (!ret || size <= 0) return 0;
    char *path = unix_path(file);
    lines_t l = read_lines(path);
    free(path);
    char *found = NULL;
    int s = section && key ? find_section(&l, section) : -1;
    if (s >= 0) {
        int end = section_end(&l, s);
        const char *value;
        for (int i = s + 1; i < end && !found; i++)
            if (line_has_key(l.items[i], key, &value)) found = trimmed(value, strlen(value));
    }
    const char *src = found ? found : (def ? def : "");
    size_t n = strlen(src);
    if (n > (size_t)size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)src[n] & 0xC0) == 0x80) n--; /* not inside a UTF-8 character */
    }
    memcpy(ret, src, n);
    ret[n] = 0;
    free(found);
    lines_free(&l);
    return (int)n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    if (!section || !key) return 0;
    char *path = unix_path(file);
    lines_t l = read_lines(path);
    char *line = dup_printf("%s=%s", key, value ? value : "");
    int s = find_section(&l, section);
    if (s < 0) {
        char *header = malloc(strlen(section) + 3);
        sprintf(header, "[%s]", section);
        lines_insert(&l, l.count, header);
        lines_insert(&l, l.count, line);
    } else {
        int end = section_end(&l, s), at = -1;
        for (int i = s + 1; i < end && at < 0; i++)
            if (line_has_key(l.items[i], key, NULL)) at = i;
        if (at >= 0) {
            free(l.items[at]);
            l.items[at] = line;
        } else {
            int last = s;
            for (int i = s + 1; i < end; i++) if (strspn(l.items[i], " \t") != strlen(l.items[i])) last = i;
            lines_insert(&l, last + 1, line);
        }
    }
    int ok = write_lines(path, &l);
    lines_free(&l);
    free(path);
    return ok;
}

/* ---- advapi32: the registry ---- */

#define MAX_HANDLES 64
#define FIRST_HANDLE 0x100
static char *open_keys[MAX_HANDLES];

static const char *store_path(void)
{
    static char path[4096];
    const char *home = getenv("HOME");
    snprintf(path, sizeof path, "%s/.draroNia-registry", home ? home : "/tmp");
    return path;
}

/* The full name of an open key or predefined root, or NULL for a bad handle. */
static const char *key_name(long hkey)
{
    switch ((uint32_t)hkey) {
    case 0x80000000u: return "HKEY_CLASSES_ROOT";
    case 0x80000001u: return "HKEY_CURRENT_USER";
    case 0x80000002u: return "HKEY_LOCAL_MACHINE";
    case 0x80000003u: return "HKEY_USERS";
    }
    long i = hkey - FIRST_HANDLE;
    return i >= 0 && i < MAX_HANDLES ? open_keys[i] : NULL;
}

/* Store lines are "KEY" for a key and "KEY\tNAME\tTYPE\tHEXDATA" for a value. */
static int field_is(const char *line, int field, const char *text)
{
    for (; field > 0; field--) {
        line = strchr(line, '\t');
        if (!line) return 0;
        line++;
    }
    size_t n = strcspn(line, "\t");
    return strlen(text) == n && strncasecmp(line, text, n) == 0;
}

static int key_exists(lines_t *store, const char *name)
{
    if (!strchr(name, '\\')) return 1; /* a root */
    size_t n = strlen(name);
    /* A line of the key itself, of one of its values ('\t') or of a key below it ('\\'). */
    for (int i = 0; i < store->count; i++)
        if (strncasecmp(store->items[i], name, n) == 0 && strchr("\t\\", store->items[i][n])) return 1;
    return 0;
}

static long open_key(long hkey, const char *sub, long *result, int create)
{
    const char *base = key_name(hkey);
    if (!base) return ERROR_INVALID_HANDLE;
    char *name = sub && *sub ? dup_printf("%s\\%s", base, sub) : strdup(base);
    lines_t store = read_lines(store_path());
    long rc = 0;
    if (!key_exists(&store, name)) {
        if (create) {
            lines_insert(&store, store.count, strdup(name));
            write_lines(store_path(), &store);
        } else rc = ERROR_FILE_NOT_FOUND;
    }
    lines_free(&store);
    int slot = 0;
    while (rc == 0 && slot < MAX_HANDLES && open_keys[slot]) slot++;
    if (rc == 0 && slot == MAX_HANDLES) rc = ERROR_INVALID_HANDLE;
    if (rc == 0) {
        open_keys[slot] = name;
        if (result) *result = FIRST_HANDLE + slot;
    } else free(name);
    return rc;
}

long RegOpenKeyA(long hkey, const char *sub, long *result) { return open_key(hkey, sub, result, 0); }

long RegCreateKeyA(long hkey, const char *sub, long *result) { return open_key(hkey, sub, result, 1); }

long RegCloseKey(long hkey)
{
    if (!key_name(hkey)) return ERROR_INVALID_HANDLE;
    long i = hkey - FIRST_HANDLE;
    if (i >= 0 && i < MAX_HANDLES) {
        free(open_keys[i]);
        open_keys[i] = NULL;
    }
    return 0;
}

/* The store line of a value, or -1. */
static int find_value(lines_t *store, const char *key, const char *value)
{
    for (int i = 0; i < store->count; i++)
        if (field_is(store->items[i], 0, key) && field_is(store->items[i], 1, value ? value : "")) return i;
    return -1;
}

long RegQueryValueExA(long hkey, const char *value, unsigned int *reserved, unsigned int *type,
                      unsigned char *data, unsigned int *size)
{
    const char *key = key_name(hkey);
    if (!key) return ERROR_INVALID_HANDLE;
    if (data && !size) return ERROR_INVALID_PARAMETER; /* a data buffer needs its size */
    lines_t store = read_lines(store_path());
    int at = find_value(&store, key, value);
    long rc = at < 0 ? ERROR_FILE_NOT_FOUND : 0;
    if (rc == 0) {
        unsigned int t;
        const char *p = strchr(strchr(store.items[at], '\t') + 1, '\t') + 1;
        sscanf(p, "%u", &t);
        p = strchr(p, '\t') + 1;
        unsigned int len = strlen(p) / 2;
        if (type) *type = t;
        /* Without a size pointer the call only tells whether the value is there. */
        if (size && data && *size < len) rc = ERROR_MORE_DATA;
        else if (size && data)
            for (unsigned int i = 0; i < len; i++) sscanf(p + 2 * i, "%2hhx", &data[i]);
        if (size) *size = len;
    }
    lines_free(&store);
    return rc;
}

long RegSetValueExA(long hkey, const char *value, long reserved, long type,
                    const unsigned char *data, long size)
{
    const char *key = key_name(hkey);
    if (!key) return ERROR_INVALID_HANDLE;
    lines_t store = read_lines(store_path());
    char *line = malloc(strlen(key) + (value ? strlen(value) : 0) + 2 * size + 32);
    int n = sprintf(line, "%s\t%s\t%ld\t", key, value ? value : "", type);
    for (long i = 0; i < size; i++) n += sprintf(line + n, "%02x", data[i]);
    int at = find_value(&store, key, value);
    if (at >= 0) {
        free(store.items[at]);
        store.items[at] = line;
    } else lines_insert(&store, store.count, line);
    write_lines(store_path(), &store);
    lines_free(&store);
    return 0;
}

/* ---- iphlpapi: SendARP ---- */

static int parse_mac(const char *text, unsigned char *mac)
{
    unsigned int b[6];
    if (sscanf(text, "%x:%x:%x:%x:%x:%x", &b[0], &b[1], &b[2], &b[3], &b[4], &b[5]) != 6) return 0;
    for (int i = 0; i < 6; i++) mac[i] = (unsigned char)b[i];
    return 1;
}

/* The MAC of one of this machine's own interfaces that holds the address. */
static int own_mac(uint32_t address, unsigned char *mac)
{
    struct ifaddrs *all, *i;
    int found = 0;
    if (getifaddrs(&all) != 0) return 0;
    for (i = all; i && !found; i = i->ifa_next) {
        if (!i->ifa_addr || i->ifa_addr->sa_family != AF_INET ||
            ((struct sockaddr_in *)i->ifa_addr)->sin_addr.s_addr != address) continue;
        char path[300], text[64];
        snprintf(path, sizeof path, "/sys/class/net/%s/address", i->ifa_name);
        FILE *f = fopen(path, "r");
        if (f) {
            found = fgets(text, sizeof text, f) && parse_mac(text, mac);
            fclose(f);
        }
    }
    freeifaddrs(all);
    return found;
}

/* The MAC of a complete entry of the neighbour table. */
static int neighbour_mac(uint32_t address, unsigned char *mac)
{
    char ip[INET_ADDRSTRLEN], line[512], entry[64], flags[16], hw[64];
    inet_ntop(AF_INET, &address, ip, sizeof ip);
    FILE *f = fopen("/proc/net/arp", "r");
    int found = 0;
    if (!f) return 0;
    while (!found && fgets(line, sizeof line, f))
        if (sscanf(line, "%63s %*s %15s %63s", entry, flags, hw) == 3 && strcmp(entry, ip) == 0 &&
            strtoul(flags, NULL, 16) != 0)
            found = parse_mac(hw, mac);
    fclose(f);
    return found;
}

int SendARP(uint32_t dest, uint32_t src, unsigned char *mac, int *length)
{
    unsigned char found[6];
    if (!own_mac(dest, found) && !neighbour_mac(dest, found)) return ERROR_BAD_NET_NAME;
    if (!length || *length < 6) return ERROR_BUFFER_OVERFLOW;
    memcpy(mac, found, 6);
    *length = 6;
    return 0;
}
