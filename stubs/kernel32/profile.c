/*
 * Stands in for kernel32.dll's GetPrivateProfileStringA and WritePrivateProfileStringA (the INI
 * file functions), which modINIFile.vb declares. Built with gcc into libkernel32.so and mapped
 * from "kernel32.dll" by the <dllmap> in DalvaBex's App.config.
 *
 * Windows behaviour kept: section and key names match without regard to ASCII case and to
 * surrounding blanks; a missing file, section or key gives the default (trailing blanks cut);
 * a value in matching quotes loses them; lines starting with ';' are comments; a NULL section
 * lists the section names, a NULL key the section's keys (each ended by '\0', then a final
 * '\0'); the return value is the count of characters copied, at most nSize - 1 (nSize - 2 for a
 * list); writing creates the file and the section, replaces the value of a key in place (the
 * key keeps its spelling in the file), deletes the key when the value is NULL and the section
 * when the key is NULL, and writes CR LF line ends.
 * '\' in a path is taken as '/'.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct {
    char **lines;
    int count;
} Ini;

static char *copy_path(const char *name)
{
    char *path = strdup(name);
    for (char *p = path; *p; p++)
        if (*p == '\\') *p = '/';
    return path;
}

/* Reads the file as lines without their line ends; 0 if there is no such file. */
static int ini_load(const char *name, Ini *ini)
{
    ini->lines = NULL;
    ini->count = 0;
    char *path = copy_path(name);
    FILE *f = fopen(path, "rb");
    free(path);
    if (!f) return 0;
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *text = malloc(size + 1);
    size = (long)fread(text, 1, size, f);
    fclose(f);
    text[size] = '\0';
    char *start = text;
    if (size >= 3 && memcmp(text, "\xEF\xBB\xBF", 3) == 0) start += 3;
    while (*start) {
        char *end = strchr(start, '\n');
        size_t len = end ? (size_t)(end - start) : strlen(start);
        if (len > 0 && start[len - 1] == '\r') len--;
        ini->lines = realloc(ini->lines, sizeof(char *) * (ini->count + 1));
        ini->lines[ini->count] = strndup(start, len);
        ini->count++;
        if (!end) break;
        start = end + 1;
    }
    free(text);
    return 1;
}

static void ini_free(Ini *ini)
{
    for (int i = 0; i < ini->count; i++) free(ini->lines[i]);
    free(ini->lines);
}

static int ini_save(const char *name, const Ini *ini)
{
    char *path = copy_path(name);
    FILE *f = fopen(path, "wb");
    free(path);
    if (!f) return 0;
    for (int i = 0; i < ini->count; i++) fprintf(f, "%s\r\n", ini->lines[i]);
    return fclose(f) == 0;
}

static void ini_insert(Ini *ini, int at, const char *line)
{
    ini->lines = realloc(ini->lines, sizeof(char *) * (ini->count + 1));
    memmove(ini->lines + at + 1, ini->lines + at, sizeof(char *) * (ini->count - at));
    ini->lines[at] = strdup(line);
    ini->count++;
}

static void ini_remove(Ini *ini, int at)
{
    free(ini->lines[at]);
    memmove(ini->lines + at, ini->lines + at + 1, sizeof(char *) * (ini->count - at - 1));
    ini->count--;
}

/* Start and length of s without the blanks around it. */
static const char *trim(const char *s, size_t len, size_t *out)
{
    while (len > 0 && (*s == ' ' || *s == '\t')) { s++; len--; }
    while (len > 0 && (s[len - 1] == ' ' || s[len - 1] == '\t')) len--;
    *out = len;
    return s;
}

static int same_name(const char *s, size_t len, const char *name)
{
    size_t n;
    const char *t = trim(name, strlen(name), &n);
    return len == n && strncasecmp(s, t, n) == 0;
}

/* If the line is "[name]", its trimmed name. */
static const char *section_of(const char *line, size_t *len)
{
    size_t n;
    const char *s = trim(line, strlen(line), &n);
    if (n == 0 || *s != '[') return NULL;
    const char *close = memchr(s, ']', n);
    if (!close) return NULL;
    return trim(s + 1, (size_t)(close - s - 1), len);
}

/* If the line is "key=value", its trimmed key; value gets the trimmed value. */
static const char *key_of(const char *line, size_t *len, const char **value, size_t *vlen)
{
    size_t n;
    const char *s = trim(line, strlen(line), &n);
    if (n == 0 || *s == ';' || *s == '[') return NULL;
    const char *eq = memchr(s, '=', n);
    if (!eq) return NULL;
    if (value) *value = trim(eq + 1, n - (size_t)(eq + 1 - s), vlen);
    return trim(s, (size_t)(eq - s), len);
}

/* Line of the section's header, or -1. */
static int find_section(const Ini *ini, const char *section)
{
    for (int i = 0; i < ini->count; i++) {
        size_t len;
        const char *name = section_of(ini->lines[i], &len);
        if (name && same_name(name, len, section)) return i;
    }
    return -1;
}

/* Line after the section's last line. */
static int section_end(const Ini *ini, int header)
{
    int i = header + 1;
    while (i < ini->count && !section_of(ini->lines[i], &(size_t){0})) i++;
    return i;
}

static int find_key(const Ini *ini, int header, const char *key)
{
    int end = section_end(ini, header);
    for (int i = header + 1; i < end; i++) {
        size_t len;
        const char *name = key_of(ini->lines[i], &len, NULL, NULL);
        if (name && same_name(name, len, key)) return i;
    }
    return -1;
}

/* Copies at most nSize - 1 characters and a '\0'; returns the count copied. */
static unsigned copy_out(char *out, unsigned nSize, const char *s, size_t len)
{
    if (nSize == 0) return 0;
    if (len > nSize - 1) len = nSize - 1;
    memcpy(out, s, len);
    out[len] = '\0';
    return (unsigned)len;
}

/* Adds one name to a '\0'-separated list ending in "\0\0". */
static int list_add(char *out, unsigned nSize, unsigned *used, const char *s, size_t len)
{
    if (*used + len + 2 > nSize) {
        size_t room = nSize - *used >= 2 ? nSize - *used - 2 : 0;
        memcpy(out + *used, s, room);
        *used += (unsigned)room;
        out[*used] = '\0';
        out[*used + 1] = '\0';
        return 0;
    }
    memcpy(out + *used, s, len);
    *used += (unsigned)len;
    out[(*used)++] = '\0';
    out[*used] = '\0';
    return 1;
}

unsigned GetPrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpDefault,
                                  char *lpReturnedString, unsigned nSize, const char *lpFileName)
{
    Ini ini;
    unsigned result;
    if (!lpReturnedString || nSize == 0) return 0;
    ini_load(lpFileName ? lpFileName : "", &ini);

    if (!lpAppName || !lpKeyName) {
        unsigned used = 0;
        int full = 1;
        lpReturnedString[0] = '\0';
        if (nSize > 1) lpReturnedString[1] = '\0';
        if (!lpAppName) {
            for (int i = 0; i < ini.count && full; i++) {
                size_t len;
                const char *name = section_of(ini.lines[i], &len);
                if (name) full = list_add(lpReturnedString, nSize, &used, name, len);
            }
        } else {
            int header = find_section(&ini, lpAppName);
            int end = header < 0 ? header : section_end(&ini, header);
            for (int i = header + 1; header >= 0 && i < end && full; i++) {
                size_t len;
                const char *name = key_of(ini.lines[i], &len, NULL, NULL);
                if (name) full = list_add(lpReturnedString, nSize, &used, name, len);
            }
        }
        ini_free(&ini);
        return full ? used : (nSize >= 2 ? nSize - 2 : 0);
    }

    int header = find_section(&ini, lpAppName);
    int line = header < 0 ? -1 : find_key(&ini, header, lpKeyName);
    if (line >= 0) {
        size_t klen, vlen;
        const char *value;
        key_of(ini.lines[line], &klen, &value, &vlen);
        if (vlen >= 2 && (value[0] == '"' || value[0] == '\'') && value[vlen - 1] == value[0]) {
            value++;
            vlen -= 2;
        }
        result = copy_out(lpReturnedString, nSize, value, vlen);
    } else {
        const char *def = lpDefault ? lpDefault : "";
        size_t len = strlen(def);
        while (len > 0 && def[len - 1] == ' ') len--;
        result = copy_out(lpReturnedString, nSize, def, len);
    }
    ini_free(&ini);
    return result;
}

int WritePrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpString,
                               const char *lpFileName)
{
    Ini ini;
    if (!lpAppName || !lpFileName) return 0;
    ini_load(lpFileName, &ini);
    int header = find_section(&ini, lpAppName);
    int changed = 1;

    if (!lpKeyName) {
        changed = header >= 0;
        if (header >= 0) {
            int end = section_end(&ini, header);
            for (int i = end - 1; i >= header; i--) ini_remove(&ini, i);
        }
    } else if (!lpString) {
        int line = header < 0 ? -1 : find_key(&ini, header, lpKeyName);
        changed = line >= 0;
        if (line >= 0) ini_remove(&ini, line);
    } else {
        size_t klen;
        const char *key = trim(lpKeyName, strlen(lpKeyName), &klen);
        char *entry = malloc(klen + strlen(lpString) + 2);
        sprintf(entry, "%.*s=%s", (int)klen, key, lpString);
        if (header < 0) {
            size_t slen;
            const char *name = trim(lpAppName, strlen(lpAppName), &slen);
            char *head = malloc(slen + 3);
            sprintf(head, "[%.*s]", (int)slen, name);
            ini_insert(&ini, ini.count, head);
            ini_insert(&ini, ini.count, entry);
            free(head);
        } else {
            int line = find_key(&ini, header, lpKeyName);
            if (line >= 0) {
                /* The key keeps the spelling it has in the file; only the value changes. */
                size_t len;
                const char *name = key_of(ini.lines[line], &len, NULL, NULL);
                char *kept = malloc(len + strlen(lpString) + 2);
                sprintf(kept, "%.*s=%s", (int)len, name, lpString);
                free(ini.lines[line]);
                ini.lines[line] = kept;
            } else {
                int end = section_end(&ini, header);
                while (end > header + 1 && trim(ini.lines[end - 1], strlen(ini.lines[end - 1]), &klen) && klen == 0)
                    end--;
                ini_insert(&ini, end, entry);
            }
        }
        free(entry);
    }
    int ok = changed ? ini_save(lpFileName, &ini) : 1;
    ini_free(&ini);
    return ok;
}
