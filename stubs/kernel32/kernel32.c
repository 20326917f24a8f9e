/*
 * Stand-in for KERNEL32.DLL's private-profile functions, for Linux, where Windows DLLs can't be had.
 * It holds only the two that Form7.GetIni and Form7.PutIni call, doing the INI work for real.
 * Mono maps kernel32.dll to the runtime's own symbols, so it finds these when this library is
 * preloaded: gcc -shared -fPIC -o kernel32.so kernel32.c, then LD_PRELOAD=<path>/kernel32.so.
 * Section and key names compare without regard to case, as on Windows.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Reads the whole file into a NUL-terminated buffer, or returns NULL when it can't be read. */
static char *read_file(const char *path)
{
    FILE *f = fopen(path, "rb");
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    long size = ftell(f);
    rewind(f);
    char *text = malloc(size + 1);
    text[fread(text, 1, size, f)] = '\0';
    fclose(f);
    return text;
}

/* Trims the blanks around [*start, *end). */
static void trim(const char **start, const char **end)
{
    while (*start < *end && (**start == ' ' || **start == '\t'))
        (*start)++;
    while (*end > *start && ((*end)[-1] == ' ' || (*end)[-1] == '\t' || (*end)[-1] == '\r'))
        (*end)--;
}

static int same_name(const char *start, const char *end, const char *name)
{
    size_t len = strlen(name);
    return (size_t)(end - start) == len && strncasecmp(start, name, len) == 0;
}

/*
 * Walks the lines of text. Returns where the line "key=..." of [section] starts, or NULL; *value
 * and *value_end get its trimmed value. *section_end gets the end of the section's last key line
 * (NULL when the section is missing).
 */
static const char *find_key(const char *text, const char *section, const char *key,
                            const char **value, const char **value_end, const char **section_end)
{
    int in_section = 0;
    *section_end = NULL;
    for (const char *line = text; *line; ) {
        const char *next = strchr(line, '\n');
        next = next ? next + 1 : line + strlen(line);
        const char *start = line, *end = next;
        if (end > start && end[-1] == '\n')
            end--;
        trim(&start, &end);
        if (start < end && *start == '[') {
            const char *close = memchr(start, ']', end - start);
            const char *name = start + 1, *name_end = close ? close : end;
            trim(&name, &name_end);
            in_section = same_name(name, name_end, section);
            if (in_section)
                *section_end = next;
        } else if (in_section) {
            const char *equals = memchr(start, '=', end - start);
            if (equals) {
                const char *name_end = equals;
                trim(&start, &name_end);
                if (same_name(start, name_end, key)) {
                    *value = equals + 1;
                    *value_end = end;
                    trim(value, value_end);
                    return line;
                }
            }
            if (start < end)
                *section_end = next;
        }
        line = next;
    }
    return NULL;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buffer, int size, const char *file)
{
    const char *value = def ? def : "", *value_end = value + strlen(value), *section_end;
    char *text = read_file(file);
    if (text)
        find_key(text, section, key, &value, &value_end, &section_end);
    int len = 0;
    if (size > 0) {
        len = value_end - value < size - 1 ? (int)(value_end - value) : size - 1;
        memcpy(buffer, value, len);
        buffer[len] = '\0';
    }
    free(text);
    return len;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char *text = read_file(file);
    const char *old = text ? text : "", *found_value, *found_end, *section_end;
    const char *line = find_key(old, section, key, &found_value, &found_end, &section_end);
    /* The new line replaces the key's line, goes after the section's last key, or ends the file. */
    const char *cut = line ? line : section_end ? section_end : old + strlen(old);
    const char *rest = cut;
    if (line) {
        rest = strchr(line, '\n');
        rest = rest ? rest + 1 : old + strlen(old);
    }
    FILE *f = fopen(file, "wb");
    if (!f) {
        free(text);
        return 0;
    }
    fwrite(old, 1, cut - old, f);
    if (cut > old && cut[-1] != '\n')
        fputs("\r\n", f);
    if (!line && !section_end)
        fprintf(f, "[%s]\r\n", section);
    fprintf(f, "%s=%s\r\n", key, value);
    fputs(rest, f);
    int ok = fclose(f) == 0;
    free(text);
    return ok;
}
