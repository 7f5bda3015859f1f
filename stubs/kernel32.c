/*
 * Stand-in for the Windows INI calls of kernel32.dll (GetPrivateProfileStringA and
 * WritePrivateProfileStringA), which Profile.vb declares with Lib "kernel32"; Mono loads this
 * file as libkernel32.so from the program's folder.
 *
 * Works like Windows on a plain text file of [section] headers and key=value lines: section and
 * key names match without regard to case, names and values are read with their surrounding blanks
 * removed, lines starting with ';' are comments. A missing key, section or file gives the default
 * (trailing blanks removed). The copied length is returned; a longer value is cut to nSize - 1
 * characters, and the buffer always ends with a NUL. Writing creates the file, the section (at the
 * end of the file) and the key (after the section's last line) as needed and keeps every other
 * line as it was; a null value deletes the key. Backslashes in the file name become slashes, so
 * the program's gsAppPath & "\StatusMonitor.ini" names the file in its Linux folder.
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* The file name with backslashes turned into slashes; free() the result. */
static char *unix_path(const char *name)
{
    char *p, *path = strdup(name);

    for (p = path; p != NULL && *p; p++)
        if (*p == '\\')
            *p = '/';
    return path;
}

/* The whole file, NUL-terminated, or NULL when it cannot be read; free() the result. */
static char *read_file(const char *name, size_t *len)
{
    char *path = unix_path(name), *text = NULL;
    FILE *f = fopen(path, "rb");
    long size;

    free(path);
    if (f == NULL)
        return NULL;
    if (fseek(f, 0, SEEK_END) == 0 && (size = ftell(f)) >= 0 && fseek(f, 0, SEEK_SET) == 0 &&
        (text = malloc(size + 1)) != NULL) {
        *len = fread(text, 1, size, f);
        text[*len] = '\0';
    }
    fclose(f);
    return text;
}

/* Bounds of line text without its line end, and of the next line. */
static const char *line_end(const char *p)
{
    while (*p && *p != '\n' && *p != '\r')
        p++;
    return p;
}

static const char *next_line(const char *p)
{
    p = line_end(p);
    if (*p == '\r')
        p++;
    if (*p == '\n')
        p++;
    return p;
}

static void trim(const char **b, const char **e)
{
    while (*b < *e && isspace((unsigned char)**b))
        (*b)++;
    while (*e > *b && isspace((unsigned char)(*e)[-1]))
        (*e)--;
}

/* Whether [b, e) is the name, ignoring case. */
static int same_name(const char *b, const char *e, const char *name)
{
    return (size_t)(e - b) == strlen(name) && strncasecmp(b, name, e - b) == 0;
}

/* If the line is a section header, gives its name and returns 1. */
static int section_line(const char *line, const char **nb, const char **ne)
{
    const char *b = line, *e = line_end(line), *close;

    trim(&b, &e);
    if (b == e || *b != '[' || (close = memchr(b, ']', e - b)) == NULL)
        return 0;
    *nb = b + 1;
    *ne = close;
    trim(nb, ne);
    return 1;
}

/* If the line is a key=value line, gives its key and value and returns 1. */
static int key_line(const char *line, const char **kb, const char **ke, const char **vb,
                    const char **ve)
{
    const char *b = line, *e = line_end(line), *eq;

    trim(&b, &e);
    if (b == e || *b == ';' || (eq = memchr(b, '=', e - b)) == NULL)
        return 0;
    *kb = b;
    *ke = eq;
    trim(kb, ke);
    *vb = eq + 1;
    *ve = e;
    trim(vb, ve);
    return 1;
}

/*
 * Finds the section in the text. Returns the start of its first line after the header, or NULL;
 * *end is the start of the next section's header (or the end of the text).
 */
static const char *find_section(const char *text, const char *section, const char **end)
{
    const char *p, *nb, *ne, *body = NULL;

    for (p = text; *p; p = next_line(p)) {
        if (!section_line(p, &nb, &ne))
            continue;
        if (body != NULL) {
            *end = p;
            return body;
        }
        if (same_name(nb, ne, section))
            body = next_line(p);
    }
    *end = p;
    return body;
}

/* Finds the key's line in the section's lines [body, end); gives its value. */
static const char *find_key(const char *body, const char *end, const char *key, const char **vb,
                            const char **ve)
{
    const char *p, *kb, *ke, *b, *e;

    for (p = body; p < end; p = next_line(p))
        if (key_line(p, &kb, &ke, &b, &e) && same_name(kb, ke, key)) {
            *vb = b;
            *ve = e;
            return p;
        }
    return NULL;
}

int GetPrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpDefault,
                             char *lpReturnedString, int nSize, const char *lpFileName)
{
    size_t len = 0, n;
    char *text = NULL;
    const char *body, *end, *vb = NULL, *ve = NULL;

    if (lpReturnedString == NULL || nSize <= 0)
        return 0;
    if (lpAppName != NULL && lpKeyName != NULL && lpFileName != NULL &&
        (text = read_file(lpFileName, &len)) != NULL &&
        (body = find_section(text, lpAppName, &end)) != NULL)
        find_key(body, end, lpKeyName, &vb, &ve);
    if (vb == NULL) {
        vb = lpDefault != NULL ? lpDefault : "";
        ve = vb + strlen(vb);
        while (ve > vb && ve[-1] == ' ')
            ve--;
    }
    n = ve - vb;
    if (n > (size_t)nSize - 1)
        n = nSize - 1;
    memcpy(lpReturnedString, vb, n);
    lpReturnedString[n] = '\0';
    free(text);
    return (int)n;
}

int WritePrivateProfileStringA(const char *lpAppName, const char *lpKeyName, const char *lpString,
                               const char *lpFileName)
{
    size_t len = 0;
    char *text, *path;
    const char *body, *end, *line, *vb, *ve, *p, *nl;
    FILE *f;
    int ok;

    if (lpAppName == NULL || lpKeyName == NULL || lpFileName == NULL)
        return 0;
    text = read_file(lpFileName, &len);
    if (text == NULL && lpString == NULL)
        return 1;                               /* nothing to delete */
    if (text == NULL)
        text = calloc(1, 1);
    /* New lines end like the file's first line; a new file gets Windows line ends. */
    p = line_end(text);
    nl = (*p == '\n') ? "\n" : "\r\n";

    path = unix_path(lpFileName);
    f = fopen(path, "wb");
    free(path);
    if (f == NULL) {
        free(text);
        return 0;
    }
    body = find_section(text, lpAppName, &end);
    line = body != NULL ? find_key(body, end, lpKeyName, &vb, &ve) : NULL;
    if (line != NULL) {
        /* Replace or delete the key's line. */
        fwrite(text, 1, line - text, f);
        if (lpString != NULL)
            fprintf(f, "%s=%s%s", lpKeyName, lpString, nl);
        fputs(next_line(line), f);
    } else if (body != NULL) {
        if (lpString != NULL) {
            /* Add the key after the section's last line that is not blank. */
            const char *b, *e, *last = body;

            for (p = body; p < end; p = next_line(p)) {
                b = p;
                e = line_end(p);
                trim(&b, &e);
                if (b != e)
                    last = next_line(p);
            }
            fwrite(text, 1, last - text, f);
            if (last > text && last[-1] != '\n' && last[-1] != '\r')
                fputs(nl, f);
            fprintf(f, "%s=%s%s", lpKeyName, lpString, nl);
            fputs(last, f);
        } else {
            fputs(text, f);
        }
    } else {
        /* Add the section at the end of the file. */
        fputs(text, f);
        if (lpString != NULL) {
            if (len > 0 && text[len - 1] != '\n' && text[len - 1] != '\r')
                fputs(nl, f);
            fprintf(f, "[%s]%s%s=%s%s", lpAppName, nl, lpKeyName, lpString, nl);
        }
    }
    ok = ferror(f) == 0;
    ok = (fclose(f) == 0) && ok;
    free(text);
    return ok;
}
