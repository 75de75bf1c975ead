/* Stand-in for the Windows DLL calls the program makes (user32, kernel32), built with the
 * machine's cc and mapped by <dllmap> in src/App.config; Windows ignores the map.
 * user32: device notifications always register (there is no device manager to ask).
 * kernel32: the INI profile calls, as the program relies on them: sections and keys match
 * whatever their case, values come back trimmed and cut to the buffer, a missing section, key or
 * file gives the default, and a path's '\' is read as '/'. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static intptr_t next_handle = 1;

intptr_t RegisterDeviceNotification(void *recipient, void *filter, uint32_t flags)
{
    (void)recipient; (void)filter; (void)flags;
    return next_handle++;
}

uint32_t UnregisterDeviceNotification(intptr_t handle)
{
    return handle != 0;
}

typedef struct { char *text; size_t len; } span_t;
typedef struct { char *buf; span_t *lines; size_t count; const char *eol; } ini_t;

static span_t trimmed(const char *text, size_t len)
{
    while (len && isspace((unsigned char)*text)) { text++; len--; }
    while (len && isspace((unsigned char)text[len - 1])) len--;
    return (span_t){ (char *)text, len };
}

static int same_name(span_t s, const char *name)
{
    span_t n = trimmed(name, strlen(name));
    return s.len == n.len && strncasecmp(s.text, n.text, s.len) == 0;
}

static FILE *open_file(const char *file, const char *mode)
{
    char *path = strdup(file), *c;
    for (c = path; *c; c++) if (*c == '\\') *c = '/';
    FILE *f = fopen(path, mode);
    free(path);
    return f;
}

/* Reads the file into lines (without their line ends); a missing file gives no lines. */
static void ini_load(const char *file, ini_t *ini)
{
    memset(ini, 0, sizeof *ini);
    ini->eol = "\r\n";
    FILE *f = open_file(file, "rb");
    if (!f) return;
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    rewind(f);
    ini->buf = malloc(size + 1);
    size = (long)fread(ini->buf, 1, size, f);
    fclose(f);
    ini->buf[size] = 0;
    if (size && !strstr(ini->buf, "\r\n")) ini->eol = "\n";
    ini->lines = malloc(sizeof(span_t) * (size + 1));
    for (char *line = ini->buf; *line; ) {
        char *end = strchr(line, '\n');
        size_t len = end ? (size_t)(end - line) : strlen(line);
        ini->lines[ini->count++] = (span_t){ line, len && line[len - 1] == '\r' ? len - 1 : len };
        line += len + (end != NULL);
    }
}

static void ini_free(ini_t *ini)
{
    free(ini->buf);
    free(ini->lines);
}

/* The header line of the section, or -1; *end is the line after the section's last. */
static long find_section(const ini_t *ini, const char *section, size_t *end)
{
    long found = -1;
    for (size_t i = 0; i < ini->count; i++) {
        span_t line = trimmed(ini->lines[i].text, ini->lines[i].len);
        if (line.len < 2 || line.text[0] != '[' || line.text[line.len - 1] != ']') continue;
        if (found >= 0) { *end = i; return found; }
        if (same_name(trimmed(line.text + 1, line.len - 2), section)) found = (long)i;
    }
    *end = ini->count;
    return found;
}

/* Whether the line sets key; *value is its trimmed value. */
static int key_value(span_t line, const char *key, span_t *value)
{
    char *equals = memchr(line.text, '=', line.len);
    if (!equals || line.text[0] == ';' || !same_name(trimmed(line.text, equals - line.text), key)) return 0;
    *value = trimmed(equals + 1, line.len - (equals + 1 - line.text));
    return 1;
}

uint32_t GetPrivateProfileString(const char *section, const char *key, const char *def,
                                 char *returned, uint32_t size, const char *file)
{
    ini_t ini;
    span_t value = { (char *)(def ? def : ""), def ? strlen(def) : 0 }, found;
    size_t end;
    ini_load(file, &ini);
    long header = find_section(&ini, section, &end);
    for (size_t i = header + 1; header >= 0 && i < end; i++)
        if (key_value(ini.lines[i], key, &found)) { value = found; break; }
    if (size == 0) { ini_free(&ini); return 0; }
    if (value.len > size - 1) value.len = size - 1;
    memcpy(returned, value.text, value.len);
    returned[value.len] = 0;
    ini_free(&ini);
    return (uint32_t)value.len;
}

/* Replaces the key's value in its section, or adds the key at the end of the section, or the
 * section at the end of the file; every other line stays. */
long WritePrivateProfileString(const char *section, const char *key, const char *value, const char *file)
{
    ini_t ini;
    span_t old;
    size_t end, i;
    ini_load(file, &ini);
    long header = find_section(&ini, section, &end);
    size_t at = ini.count, replace = 0;
    if (header >= 0) {
        at = end;
        while (at > (size_t)header + 1 && trimmed(ini.lines[at - 1].text, ini.lines[at - 1].len).len == 0) at--;
        for (i = header + 1; i < end; i++)
            if (key_value(ini.lines[i], key, &old)) { at = i; replace = 1; break; }
    }
    FILE *f = open_file(file, "wb");
    if (!f) { ini_free(&ini); return 0; }
    for (i = 0; i <= ini.count; i++) {
        if (i == at) {
            if (header < 0) fprintf(f, "[%s]%s", section, ini.eol);
            fprintf(f, "%s=%s%s", key, value, ini.eol);
        }
        if (i < ini.count && !(replace && i == at)) fprintf(f, "%.*s%s", (int)ini.lines[i].len, ini.lines[i].text, ini.eol);
    }
    ini_free(&ini);
    return fclose(f) == 0;
}
